namespace FLPGRFLib
{
  using System;
  using System.Runtime.InteropServices;
  [Guid("0B8E74C8-1642-11D4-9894-0060B0EDB52B")]
  public enum flpBrushPattern
  {

    // Summary:
    //     Transparent
    flpTransparentBrush = 0,

    // Summary:
    //     Solid
    flpSolidBrush = 1,

    // Summary:
    //     Diagonal up
    flpDiagonalUp = 2,

    // Summary:
    //     Diagonal cross
    flpHatchDiagonal = 3,

    // Summary:
    //     Diagonal down
    flpDiagonalDown = 4,

    // Summary:
    //     Horizontal
    flpHorizontalBrush = 5,

    // Summary:
    //     Vertical
    flpVerticalBrush = 6,

    // Summary:
    //     Vertical cross
    flpHatchCross = 7,
  }
}
