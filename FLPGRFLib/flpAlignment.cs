namespace FLPGRFLib
{
  using System;
  using System.Runtime.InteropServices;
  [Guid("0AB53218-B7D7-11D3-986A-0060B0EDB52B")]
  public enum flpAlignment
  {

    // Summary:
    //     Alignment flag top (0)
    flpTop = 0,

    // Summary:
    //     Alignment flag middle (1)
    flpMiddle = 1,

    // Summary:
    //     Alignment flag bottom (2)
    flpBottom = 2,
  }
}
