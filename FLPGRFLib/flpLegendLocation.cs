namespace FLPGRFLib
{
  using System;
  using System.Runtime.InteropServices;
  [Guid("8431E764-D359-4DBB-8B5B-926D9F332819")]
  public enum flpLegendLocation
  {

    // Summary:
    //     Legend display off
    flpLegendOff = 0,

    // Summary:
    //     Legend display on top
    flpLegendTop = 1,

    // Summary:
    //     Legend display on left
    flpLegendLeft = 2,

    // Summary:
    //     Legend display on bottom
    flpLegendBottom = 3,

    // Summary:
    //     Legend display on right
    flpLegendRight = 4,

    // Summary:
    //     Legend display on topleft
    flpLegendTopLeft = 5,

    // Summary:
    //     Legend display on topright
    flpLegendTopRight = 6,

    // Summary:
    //     Legend display on bottomleft
    flpLegendBottomLeft = 7,

    // Summary:
    //     Legend display on bottomright
    flpLegendBottomRight = 8,
  }
}
