namespace FLPGRFLib
{
  using System;
  using System.Runtime.InteropServices;
  [Guid("7D289EF5-04B6-4816-9706-B3BDF00C76B8")]
  public enum flpObjectRectType
  {

    // Summary:
    //     Rectangle shape
    flpRectangleShape = 1,

    // Summary:
    //     Round rectangle shape
    flpRoundRectShape = 2,

    // Summary:
    //     Line shape
    flpLineShape = 3,

    // Summary:
    //     Ellipse shape
    flpEllipseShape = 4,

    // Summary:
    //     Line with arrowhead at start
    flpLineArrowheadStart = 5,

    // Summary:
    //     Line with arrowhead at end
    flpLineArrowheadEnd = 6,

    // Summary:
    //     Line with arrowhead at start and end
    flpLineArrowheadBoth = 7,
  }
}
