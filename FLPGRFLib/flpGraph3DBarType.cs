namespace FLPGRFLib
{
  using System;
  using System.Runtime.InteropServices;
  [Guid("473FCA1A-B7D5-11D3-986A-0060B0EDB52B")]
  public enum flpGraph3DBarType
  {

    // Summary:
    //     behind
    flpBehind = 0,

    // Summary:
    //     side by side
    flpSideBySide = 1,
  }
}
