namespace FLPGRFLib
{
  using System;
  using System.Runtime.InteropServices;
  [Guid("B5E41BF2-E0AB-11D3-9883-0060B0EDB52B")]
  public enum flpAxisScaleLabelStyle
  {

    // Summary:
    //     Normal labels
    flpNormalLabels = 0,

    // Summary:
    //     Send to pass label
    flpSendtoPassLabel = 1,
  }
}
