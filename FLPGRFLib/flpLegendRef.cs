namespace FLPGRFLib
{
  using System;
  using System.Runtime.InteropServices;
  [Guid("C085454C-B7D7-11D3-986A-0060B0EDB52B")]
  public enum flpLegendRef
  {

    // Summary:
    //     Legend reference to percent of window
    flpPercentOfWindow = 0,

    // Summary:
    //     Legend reference to percent of frame
    flpPercentOfFrame = 1,

    // Summary:
    //     Legend reference to absolute position
    flpAbsolutePosition = 2,
  }
}
