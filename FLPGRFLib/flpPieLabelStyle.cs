namespace FLPGRFLib
{
  using System;
  using System.Runtime.InteropServices;
  /// <summary>
  /// Value 4 routes pie labels to the PassLabel event rather than drawing them.
  /// </summary>
  [Guid("F0FA307A-B7D7-11D3-986A-0060B0EDB52B")]
  public enum flpPieLabelStyle
  {

    // Summary:
    //     Labels with percent
    flpLabelWithPercent = 0,

    // Summary:
    //     Labels with percent inside slice
    flpLabelWithPercentInsideSlice = 1,

    // Summary:
    //     Labels only
    flpLabelOnly = 2,

    // Summary:
    //     Percent only inside slice
    flpPercentOnlyInsideSlice = 3,

    // Summary:
    //     Send to pass label with percent
    flpSendToPassLabelWithPercent = 4,

    // Summary:
    //     No pie labels
    flpNoPieLabels = 5,
  }
}
