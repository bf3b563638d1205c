namespace FLPGRFLib
{
  using System;
  using System.Runtime.InteropServices;
  [Guid("2AD35D88-B7DA-11D3-986A-0060B0EDB52B")]
  public enum flpAxisDateIncType
  {

    // Summary:
    //     No date increment
    flpNoDateIncType = 0,

    // Summary:
    //     Increment in month(s)
    flpMonth = 1,

    // Summary:
    //     Increment in quarter(s)
    flpQuarter = 2,

    // Summary:
    //     Increment in year(s)
    flpYear = 3,
  }
}
