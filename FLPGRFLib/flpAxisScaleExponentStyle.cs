namespace FLPGRFLib
{
  using System;
  using System.Runtime.InteropServices;
  [Guid("4E5470AC-F160-11D3-9888-0060B0EDB52B")]
  public enum flpAxisScaleExponentStyle
  {

    // Summary:
    //     No exponent notation
    flpNoExponentNotation = 0,

    // Summary:
    //     Scientific notation
    flpScientificNotation = 1,

    // Summary:
    //     Base ten notation
    flpBaseTenNotation = 2,
  }
}
