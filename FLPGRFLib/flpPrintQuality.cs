namespace FLPGRFLib
{
  using System;
  using System.Runtime.InteropServices;
  /// <summary>
  /// All values are negative, from -4 (high) to -1 (draft); there is no 0 or positive value.
  /// </summary>
  [Guid("87C58A50-962A-11D4-98C2-0060B0EDB52B")]
  public enum flpPrintQuality
  {

    // Summary:
    //     High print quality
    flpHigh = -4,

    // Summary:
    //     Med print quality
    flpMedium = -3,

    // Summary:
    //     Low print quality
    flpLow = -2,

    // Summary:
    //     Draft print quality
    flpDraft = -1,
  }
}
