namespace FLPGRFLib
{
  using System;
  using System.Runtime.InteropServices;
  /// <summary>
  /// flpY2 and flpZ share the value 2, so they cannot be told apart at run time, and ToString on 2
  /// returns only one of the names.
  /// </summary>
  [Guid("E9F1CBDA-B7C8-11D3-986A-0060B0EDB52B")]
  public enum flpAxisNumber
  {

    // Summary:
    //     X axis
    flpX = 0,

    // Summary:
    //     Y axis
    flpY = 1,

    // Summary:
    //     Y2 axis
    flpY2 = 2,

    // Summary:
    //     z axis
    flpZ = 2,
  }
}
