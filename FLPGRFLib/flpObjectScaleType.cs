namespace FLPGRFLib
{
  using System;
  using System.Runtime.InteropServices;
  /// <summary>
  /// Selects the units in which object coordinates are read, from percentages of the view or frame
  /// to scale values, twips or pixels.
  /// </summary>
  [Guid("8D29A58F-ED4C-47BD-873F-55A2B66D0D68")]
  public enum flpObjectScaleType
  {

    // Summary:
    //     Percent of view
    flpPercentOfView = 0,

    // Summary:
    //     X or Y1 scale
    flpXorY1Scale = 1,

    // Summary:
    //     Y2 scale
    flpY2Scale = 2,

    // Summary:
    //     Twips
    flpTwips = 3,

    // Summary:
    //     Percent of graph frame
    flpPercentOfGraphFrame = 4,

    // Summary:
    //     Pixels
    flpPixels = 5,
  }
}
