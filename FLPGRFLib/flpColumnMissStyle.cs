/*
 * Maps two styles, continuous (0) and broken (1), to the integer values exchanged with COM.
 */
namespace FLPGRFLib
{
  using System;
  using System.Runtime.InteropServices;
  [Guid("26F88726-B4B3-11D3-9868-0060B0EDB52B")]
  public enum flpColumnMissStyle
  {

    // Summary:
    //     Continuous
    flpContinuous = 0,

    // Summary:
    //     Broken
    flpBroken = 1,
  }
}
