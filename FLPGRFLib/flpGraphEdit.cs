namespace FLPGRFLib
{
  using System;
  using System.Runtime.InteropServices;
  /// <summary>
  /// Bit flags starting at 4; bits 1 and 2 are unused. All = 4 | 8 | 16 | 32 = 60.
  /// </summary>
  [Guid("E01B6E4C-B7D5-11D3-986A-0060B0EDB52B")]
  public enum flpGraphEdit
  {

    // Summary:
    //     No menus 0
    flpNoMenus = 0,

    // Summary:
    //     Data menus 4
    flpDataMenus = 0x0004,

    // Summary:
    //     Graph menus 8
    flpGraphMenus = 0x0008,

    // Summary:
    //     Axis menus 16
    flpAxisMenus = 0x0010,

    // Summary:
    //     Other menus
    flpOtherMenus = 0x0020,

    // Summary:
    //     All menus (60)
    flpAllMenus = (flpDataMenus | flpGraphMenus | flpAxisMenus | flpOtherMenus),
  }
}
