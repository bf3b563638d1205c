namespace FLPGRFLib
{
  using System;
  using System.Runtime.InteropServices;
  [Guid("67EE6C9D-FEE3-47B7-B53C-AAA2CBC3B663")]
  public enum flpObjectArcType
  {

    // Summary:
    //     Arc shape
    flpArcShape = 1,

    // Summary:
    //     Pie shape
    flpPieSliceShape = 2,

    // Summary:
    //     Chord shape
    flpChordShape = 3,
  }
}
