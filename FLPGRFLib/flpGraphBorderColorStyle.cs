namespace FLPGRFLib
{
  using System;
  using System.Runtime.InteropServices;
  [Guid("BD492170-F15F-11D3-9888-0060B0EDB52B")]
  public enum flpGraphBorderColorStyle
  {

    // Summary:
    //     Use border color
    flpUseBorderColor = 0,

    // Summary:
    //     Use data color
    flpUseDataColor = 1,
  }
}
