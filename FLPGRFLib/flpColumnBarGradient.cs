namespace FLPGRFLib
{
  using System;
  using System.Runtime.InteropServices;
  [Guid("A028E70A-D9A0-11D3-9881-0060B0EDB52B")]
  public enum flpColumnBarGradient
  {

    // Summary:
    //     No gradient
    flpNoGradient = 0,

    // Summary:
    //     Gradient horizontal
    flpHorzGradient = 1,

    // Summary:
    //     Gradient vertical
    flpVertGradient = 2,
  }
}
