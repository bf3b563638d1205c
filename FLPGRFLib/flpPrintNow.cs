namespace FLPGRFLib
{
  using System;
  using System.Runtime.InteropServices;
  [Guid("A5D9762C-B7D8-11D3-986A-0060B0EDB52B")]
  public enum flpPrintNow
  {

    // Summary:
    //     Print directly in the background without any dialog boxes showing up for
    //     user input.
    flpPrintDirect = 1,

    // Summary:
    //     Print after user selects page setup options.
    flpSetupDialogFirst = 2,
  }
}
