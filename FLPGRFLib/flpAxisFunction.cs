namespace FLPGRFLib
{
  using System;
  using System.Runtime.InteropServices;
  [Guid("0E276CA3-FA9F-40F0-ACB3-4CA57807520F")]
  public enum flpAxisFunction
  {

    // Summary:
    //     Linear value
    flpLinear = 0,

    // Summary:
    //     Log of value
    flpLog = 1,

    // Summary:
    //     Exponent of value
    flpExponent = 2,

    // Summary:
    //     Reciprocal of value
    flpReciprocal = 3,
  }
}
