namespace FLPGRFLib
{
  using System;
  using System.Runtime.InteropServices;
  /// <summary>
  /// The members are declared out of numeric order; Dot is 1 and Dash is 2.
  /// </summary>
  [Guid("9365B0EC-1641-11D4-9894-0060B0EDB52B")]
  public enum flpPenPattern
  {

    // Summary:
    //     Solid
    flpSolidPen = 0,

    // Summary:
    //     Dash
    flpDashPen = 2,

    // Summary:
    //     Dot
    flpDotPen = 1,

    // Summary:
    //     Dashdot
    flpDashDotPen = 3,

    // Summary:
    //     Dashdotdot
    flpDashDotDotPen = 4,

    // Summary:
    //     Transparent
    flpTransparentPen = 5,
  }
}
