namespace FLPGRFLib
{
  using System;
  using System.Runtime.InteropServices;
  /// <summary>
  /// The values are distinct bits 1, 2 and 4, with 0 meaning off.
  /// </summary>
  [Guid("D4E47032-D8EB-11D3-9881-0060B0EDB52B")]
  public enum flpToolTips
  {

    // Summary:
    //     Tool tips off
    flpTipsOff = 0,

    // Summary:
    //     Tool tips on data
    flpTipsOnData = 1,

    // Summary:
    //     Tool tips on objects
    flpTipsOnObjects = 2,

    // Summary:
    //     Tool tips constant update
    flpTipsConstantUpdate = 4,
  }
}
