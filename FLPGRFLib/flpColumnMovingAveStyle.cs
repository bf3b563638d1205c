namespace FLPGRFLib
{
  using System;
  using System.Runtime.InteropServices;
  [Guid("6F0BF060-DFE3-11D3-9883-0060B0EDB52B")]
  public enum flpColumnMovingAveStyle
  {

    // Summary:
    //     Estimated moving average
    flpEstimatedMovAve = 0,

    // Summary:
    //     Truncated moving average
    flpTruncatedMovAve = 1,
  }
}
