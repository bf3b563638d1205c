namespace FLPGRFLib
{
  using System;
  using System.Runtime.InteropServices;
  /// <summary>
  /// Values 3 and 4 are not defined; the user-defined kinds are 5 and 6.
  /// </summary>
  [Guid("32BB0A42-B7D9-11D3-986A-0060B0EDB52B")]
  public enum flpXYZType
  {

    // Summary:
    //     Line from bottom
    flpLineFromBottom = 0,

    // Summary:
    //     surface
    flpSurface = 1,

    // Summary:
    //     net Mesh
    flpNetMesh = 2,

    // Summary:
    //     User defined surface
    flpUserDefSurface = 5,

    // Summary:
    //     User defined net mesh
    flpUserDefNetMesh = 6,
  }
}
