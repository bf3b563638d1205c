namespace FLPGRFLib
{
  using System;
  using System.Runtime.InteropServices;
  /// <summary>
  /// Chooses how a column value is compared with the missing value to decide whether a point counts
  /// as missing.
  /// </summary>
  [Guid("DE21CF94-B4B2-11D3-9868-0060B0EDB52B")]
  public enum flpColumnMiss
  {

    // Summary:
    //     No missing data
    flpNoMissingData = 0,

    // Summary:
    //     Equal to missing value
    flpEqualToMissingValue = 1,

    // Summary:
    //     Less than missing value
    flpLessThanMissingValue = 2,

    // Summary:
    //     Greater than missing value 
    flpGreaterThanMissingValue = 3,
  }
}
