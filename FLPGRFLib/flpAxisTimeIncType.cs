namespace FLPGRFLib
{
  using System;
  using System.Runtime.InteropServices;
  [Guid("37746386-D99D-11D3-9881-0060B0EDB52B")]
  public enum flpAxisTimeIncType
  {

    // Summary:
    //     No time increment
    flpNoTimeIncType = 0,

    // Summary:
    //     Increment in hour(s)
    flpHours = 1,

    // Summary:
    //     Increment in minute(s)
    flpMinutes = 2,

    // Summary:
    //     Increment in second(s)
    flpSeconds = 3,
  }
}
