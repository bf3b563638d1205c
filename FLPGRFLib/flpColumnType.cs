namespace FLPGRFLib
{
  using System;
  using System.Runtime.InteropServices;
  /// <summary>
  /// Values 11 to 16 mark the parts of a box plot rather than separate chart types.
  /// </summary>
  [Guid("56816986-B4B3-11D3-9868-0060B0EDB52B")]
  public enum flpColumnType
  {

    // Summary:
    //     None
    flpNone = 0,

    // Summary:
    //     Line
    flpLine = 1,

    // Summary:
    //     Area
    flpArea = 2,

    // Summary:
    //     Bar
    flpBar = 3,

    // Summary:
    //     Stacked bar
    flpStackedBar = 4,

    // Summary:
    //     Point
    flpPoint = 5,

    // Summary:
    //     High low
    flpHighLow = 6,

    // Summary:
    //     Curved line
    flpCurvedLine = 7,

    // Summary:
    //     Bubble
    flpBubble = 8,

    // Summary:
    //     Pie
    flpPie = 9,

    // Summary:
    //     Spider
    flpSpider = 10,

    // Summary:
    //     Box plot start
    flpBoxPlotStart = 11,

    // Summary:
    //     Box plot mean
    flpBoxPlotMean = 12,

    // Summary:
    //     Box plot min
    flpBoxPlotMin = 13,

    // Summary:
    //     Box plot max
    flpBoxPlotMax = 14,

    // Summary:
    //     Box plot end
    flpBoxPlotEnd = 15,

    // Summary:
    //     Box plot mark
    flpBoxPlotMark = 16,
  }
}
