namespace FLPGRFLib
{
  using System;
  using System.Runtime.InteropServices;
  /// <summary>
  /// flpXYYData expects each column to hold x, y1 and y2 together.
  /// </summary>
  [Guid("086B99AA-5672-11D3-9816-0060B0EDB52B")]
  public enum flpGraphType
  {

    // Summary:
    //     XY graph with Y1 and Y2 axis
    flpXYY = 0,

    // Summary:
    //     pie chart
    flpPieChart = 1,

    // Summary:
    //     spider chart
    flpSpiderChart = 2,

    // Summary:
    //     3-d graph
    flpXYZ = 3,

    // Summary:
    //     Bubble graph
    flpBubbleChart = 4,

    // Summary:
    //     data is in columns consisting of x,y1,y2
    flpXYYData = 5,
  }
}
