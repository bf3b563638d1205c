/*
 * Maps transparent (1) and opaque (2) to integers. No member is 0, so default(flpMode) names
 * neither.
 */
namespace FLPGRFLib
{
  using System;
  using System.Runtime.InteropServices;
  [Guid("09D6E0FE-1645-11D4-9894-0060B0EDB52B")]
  public enum flpMode
  {

    // Summary:
    //     Transparent
    flpTransparentMode = 1,

    // Summary:
    //     Opaque
    flpOpaqueMode = 2,
  }
}
