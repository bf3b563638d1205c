namespace FLPGRFLib
{
  using System;
  using System.Runtime.InteropServices;
  /// <summary>
  /// Bit flags: Both is Start | End, which is 1 | 2 = 3.
  /// </summary>
  [Guid("7F7B95EF-60FB-47EC-AD3B-32143E768C9F")]
  public enum flpArrowheadType
  {

    // Summary:
    //     Arrowhead flag start 
    flpArrowheadStart = 0x0001,

    // Summary:
    //     Arrowhead flag end 
    flpArrowheadEnd = 0x0002,

    // Summary:
    //     Arrowhead flag both (3)
    flpArrowheadBoth = (flpArrowheadStart | flpArrowheadEnd),
  }
}
