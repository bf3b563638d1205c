namespace FLPGRFLib
{
  using System;
  using System.Runtime.InteropServices;
  /// <summary>
  /// Force values are the plain 90 values plus 4: 2 + 4 = 6 and 3 + 4 = 7. Values 4 and 5 are not
  /// defined.
  /// </summary>
  [Guid("71C418BC-B7D6-11D3-986A-0060B0EDB52B")]
  public enum flpGraphOverlap
  {

    // Summary:
    //     Skip overlay
    flpSkip = 0,

    // Summary:
    //     Layer overlay
    flpLayer = 1,

    // Summary:
    //     90 left overlay
    flp90Left = 2,

    // Summary:
    //     90 right overlay
    flp90Right = 3,

    // Summary:
    //     Force 90 left overlay
    flpForce90Left = 6,

    // Summary:
    //     Force 90 right overlay
    flpForce90Right = 7,
  }
}
