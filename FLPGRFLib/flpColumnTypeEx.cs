namespace FLPGRFLib
{
  using System;
  using System.Runtime.InteropServices;
  /// <summary>
  /// Shares numbers 1 to 10 with flpColumnType but has no None value (0), and 11 to 14 mean depth
  /// and pyramid types here, not box plot parts.
  /// </summary>
  [Guid("B2901005-B01A-44D2-BBB0-F63AF7FFBAEB")]
  public enum flpColumnTypeEx
  {

    // Summary:
    //     Lines
    flpLines = 1,

    // Summary:
    //     Areas
    flpAreas = 2,

    // Summary:
    //     Bars
    flpBars = 3,

    // Summary:
    //     Stacked Bars
    flpStackedBars = 4,

    // Summary:
    //     Points
    flpPoints = 5,

    // Summary:
    //     High-Low-Close
    flpHighLowClose = 6,

    // Summary:
    //     Curved Lines
    flpCurvedLines = 7,

    // Summary:
    //     Bubbles
    flpBubbles = 8,

    // Summary:
    //     Pies
    flpPies = 9,

    // Summary:
    //     Spiders
    flpSpiders = 10,

    // Summary:
    //     Bars with Depth
    flpBarDepth = 11,

    // Summary:
    //     Stacked Bars with Depth
    flpStackedBarDepth = 12,

    // Summary:
    //     Area with Depth
    flpAreaDepth = 13,

    // Summary:
    //     Pyramid
    flpPyramid = 14,
  }
}
