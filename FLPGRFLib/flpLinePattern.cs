namespace FLPGRFLib
{
  using System;
  using System.Runtime.InteropServices;
  [Guid("68B0A4BE-14A3-11D4-9894-0060B0EDB52B")]
  public enum flpLinePattern
  {

    // Summary:
    //     Solid
    flpSolid = 0,

    // Summary:
    //     Dots
    flpDots = 1,

    // Summary:
    //     Dash
    flpDash = 2,

    // Summary:
    //     Dash dot
    flpDashDot = 3,

    // Summary:
    //     Dash dot dot
    flpDashDotDot = 4,

    // Summary:
    //     Long dots
    flpLongDots = 5,

    // Summary:
    //     Long dash
    flpLongDash = 6,

    // Summary:
    //     Long dash dot
    flpLongDashDot = 7,

    // Summary:
    //     Long dash dot dot
    flpLongDashDotDot = 8,

    // Summary:
    //     Close dash
    flpCloseDash = 9,

    // Summary:
    //     Extra long dash
    flpExtraLongDash = 10,
  }
}
