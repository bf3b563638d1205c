namespace FLPGRFLib
{
  using System;
  using System.Runtime.InteropServices;
  [Guid("6F8D21F5-20D8-4B87-962A-572944255133")]
  public enum flpBackPictureStyle
  {

    // Summary:
    //     Scale to fit
    flpScaleToFit = 0,

    // Summary:
    //     Actual size
    flpActualSize = 1,

    // Summary:
    //     Tiled picture
    flpTile = 2,
  }
}
