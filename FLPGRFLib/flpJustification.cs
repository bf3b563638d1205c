namespace FLPGRFLib
{
  using System;
  using System.Runtime.InteropServices;
  [Guid("5C306FEA-B7D7-11D3-986A-0060B0EDB52B")]
  public enum flpJustification
  {

    // Summary:
    //     Align left 
    flpLeft = 0,

    // Summary:
    //     Align center 
    flpCenter = 1,

    // Summary:
    //     Align right 
    flpRight = 2,
  }
}
