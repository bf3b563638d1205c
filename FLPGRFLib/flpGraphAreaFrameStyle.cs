namespace FLPGRFLib
{
  using System;
  using System.Runtime.InteropServices;
  /// <summary>
  /// Negative values are plain line frames, 0 is none, and 1 to 4 are raised or sunken 3-D styles.
  /// </summary>
  [Guid("17694907-B526-4D16-9518-5BA21BBDA078")]
  public enum flpGraphAreaFrameStyle
  {

    // Summary:
    //     Double Line (-2)
    flpDoubleLine = -2,

    // Summary:
    //     Single line (-1)
    flpSingleLine = -1,

    // Summary:
    //     No frame (0)
    flpNoFrame = 0,

    // Summary:
    //     Raised outer sunken inner (1)
    flpRaisedOuterSunkenInner = 1,

    // Summary:
    //     Sunken outer raised inner (2)
    flpSunkenOuterRaisedInner = 2,

    // Summary:
    //     Raised both (3)
    flpRaisedBoth = 3,

    // Summary:
    //     Sunken both (4)
    flpSunkenBoth = 4,
  }
}
