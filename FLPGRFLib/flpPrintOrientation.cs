namespace FLPGRFLib
{
  using System;
  using System.Runtime.InteropServices;
  [Guid("0840C4C8-B7D9-11D3-986A-0060B0EDB52B")]
  public enum flpPrintOrientation
  {

    // Summary:
    //     Print in landscape. Page width is longer than page height.
    flpLandscape = 0,

    // Summary:
    //     Print in portrait. Page height is longer than page width.
    flpPortrait = 1,
  }
}
