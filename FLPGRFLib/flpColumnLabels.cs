namespace FLPGRFLib
{
  using System;
  using System.Runtime.InteropServices;
  /// <summary>
  /// Bit 8 sends labels to the PassLabel event. For example, Above | 8 = 9, Inside | 8 = 10 and
  /// Centered | 8 = 12. Rotate (16) and Transparent (32) are separate bits.
  /// </summary>
  [Guid("2782C2EE-B7CC-11D3-986A-0060B0EDB52B")]
  public enum flpColumnLabels
  {

    // Summary:
    //     No labels
    flpNoLabels = 0,

    // Summary:
    //     Labels above
    flpLabelsAbove = 1,

    // Summary:
    //     Labels inside
    flpLabelsInside = 2,

    // Summary:
    //     Labels centered
    flpLabelsCentered = 4,

    // Summary:
    //     Labels above to pass label
    flpLabelsAboveToPassLabelEvent = 8 | flpLabelsAbove,

    // Summary:
    //     Labels inside to pass label
    flpLabelsInsideToPassLabelEvent = 8 | flpLabelsInside,

    // Summary:
    //     Labels centered to pass label
    flpLabelsCenteredToPassLabelEvent = 8 | flpLabelsCentered,

    // Summary:
    //     Labels rotate
    flpLabelsRotate = 16,

    // Summary:
    //     Labels transparent
    flpLabelsTransparent = 32,
  }
}
