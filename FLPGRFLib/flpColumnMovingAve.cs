namespace FLPGRFLib
{
  using System;
  using System.Runtime.InteropServices;
  [Guid("F2043EA6-DFE2-11D3-9883-0060B0EDB52B")]
  public enum flpColumnMovingAve
  {

    // Summary:
    //     Moving average off
    flpMovingAveOff = 0,

    // Summary:
    //     Trailing moving average
    flpTrailingMovAve = 1,

    // Summary:
    //     Leading moving average
    flpLeadingMovAve = 2,

    // Summary:
    //     Midpoint moving average
    flpMidpointMovAve = 3,
  }
}
