namespace FLPGRFLib
{
  using System;
  using System.Runtime.InteropServices;
  /// <summary>
  /// The values are not contiguous; 4, 5 and 11 to 14 are not defined.
  /// </summary>
  [Guid("BFF84EF3-7805-4307-8E08-C1DE7A9167E5")]
  public enum flpMousePointer
  {

    // Summary:
    //     Arrow
    flpMouseArrow = 1,

    // Summary:
    //     Cross
    flpMouseCross = 2,

    // Summary:
    //     I Beam
    flpMouseIBeam = 3,

    // Summary:
    //     NESW-size
    flpMouseSizeNESW = 6,

    // Summary:
    //     NS-size 
    flpMouseSizeNS = 7,

    // Summary:
    //     NWSE-size 
    flpMouseSizeNWSE = 8,

    // Summary:
    //     WE-size 
    flpMouseSizeWE = 9,

    // Summary:
    //     Uparrow 
    flpMouseUpArrow = 10,

    // Summary:
    //     Sizing - four headed arrow 
    flpMouseSizeAll = 15,
  }
}
