namespace FLPGRFLib
{
  using System;
  using System.Runtime.InteropServices;
  [Guid("E9498464-B7CA-11D3-986A-0060B0EDB52B")]
  public enum flpAxisAdjustEvenSpace
  {

    // Summary:
    //     No even spacing between bars
    flpNoEvenBarSpace = 0,

    // Summary:
    //     Y1 axis has even spacing between bars
    flpY1EvenBarSpacingOn = 1,

    // Summary:
    //     Y2 axis has even spacing between bars
    flpY2EvenBarSpacingOn = 2,
  }
}
