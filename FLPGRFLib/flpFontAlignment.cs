namespace FLPGRFLib
{
  using System;
  using System.Runtime.InteropServices;
  [Guid("E11DD51C-1646-11D4-9894-0060B0EDB52B")]
  public enum flpFontAlignment
  {

    // Summary:
    //     Top align
    flpTopAlign = 0,

    // Summary:
    //     Center align
    flpCenterAlign = 1,

    // Summary:
    //     Baseline align
    flpBaselineAlign = 2,

    // Summary:
    //     Bottom align
    flpBottomAlign = 3,
  }
}
