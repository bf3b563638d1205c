/*
 * Declares the dispatch-only COM event interface that a .NET sink implements to receive
 * notifications from the COM source. The source calls each method through IDispatch by its DispId,
 * so the DispIds, not the order of declaration, tie a call to a handler. Stock input events use
 * the standard negative ids -600 to -608, and the custom events use 1 to 12. Parameters marked In,
 * Out and passed by ref carry a value the handler assigns back to the source. Strings travel as
 * BSTR.
 */
namespace FLPGRFLib
{
  using System;
  using System.Runtime.InteropServices;

  /// <summary>
  /// ComImport with this Guid refers to an existing COM interface, so the Guid must match the
  /// source's outgoing interface id. InterfaceIsIDispatch means calls arrive only through
  /// IDispatch::Invoke, not through a vtable.
  /// </summary>
  [ComImport]
  [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
  [Guid("1937DC31-517A-11D1-9F5D-00C04FC32E79")]
  [TypeLibType(TypeLibTypeFlags.FDispatchable)]
  public interface _DFlpGrfEvents
  {
    /// <summary>
    /// Uses the stock click id -600. PreserveSig keeps the declared void signature instead of
    /// turning a failure HRESULT into an exception.
    /// </summary>
    [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [DispId(-600)]
    void Click();
    /// <summary>
    /// Uses the stock double-click id -601 and takes no arguments, like Click.
    /// </summary>
    [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [DispId(-601)]
    void DblClick();
    /// <summary>
    /// Uses the stock error id -608. Scode is marshaled as an SCODE, and Description and
    /// CancelDisplay are passed by reference, so values the handler assigns to them are returned to
    /// the source.
    /// </summary>
    [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [DispId(-608)]
    void Error([In] short Number, [MarshalAs(UnmanagedType.BStr)] [In, Out] ref string Description, [MarshalAs(UnmanagedType.Error)] [In] int Scode, [MarshalAs(UnmanagedType.BStr)] [In] string Source, [MarshalAs(UnmanagedType.BStr)] [In] string HelpFile, [In] int HelpContext, [In, Out] ref bool CancelDisplay);
    /// <summary>
    /// KeyCode is In, Out, so a handler may replace it. Shift arrives as an input-only short.
    /// </summary>
    [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [DispId(-602)]
    void KeyDown([In, Out] ref short KeyCode, [In] short Shift);
    /// <summary>
    /// KeyAscii is passed by reference like KeyCode in KeyDown, so a value the handler assigns goes
    /// back to the source.
    /// </summary>
    [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [DispId(-603)]
    void KeyPress([In, Out] ref short KeyAscii);
    [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [DispId(-604)]
    void KeyUp([In, Out] ref short KeyCode, [In] short Shift);
    /// <summary>
    /// x and y are int pixel positions under the stdole OLE_XPOS_PIXELS and OLE_YPOS_PIXELS
    /// aliases. MouseMove, MouseUp and both OLE drag events use the same aliases.
    /// </summary>
    [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [DispId(-605)]
    void MouseDown([In] short button, [In] short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] [In] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] [In] int y);
    [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [DispId(-606)]
    void MouseMove([In] short button, [In] short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] [In] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] [In] int y);
    [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [DispId(-607)]
    void MouseUp([In] short button, [In] short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] [In] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] [In] int y);
    /// <summary>
    /// Uses the first custom id. Unlike the pixel-based mouse events, its coordinates are doubles.
    /// </summary>
    [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [DispId(1)]
    void MouseDrawPercent([In] short ObjectType, [In] double x1, [In] double y1, [In] double x2, [In] double y2);
    [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [DispId(2)]
    void MouseDrawScale([In] short ObjectType, [In] double xLower, [In] double xUpper, [In] double y1Lower, [In] double y1Upper, [In] double y2Lower, [In] double y2Upper);
    /// <summary>
    /// Label is In only, so a change the handler makes to it is not returned to the source.
    /// </summary>
    [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [DispId(3)]
    void PassLabel([In] short Source, [In] int row, [In] int Column, [MarshalAs(UnmanagedType.BStr)] [In] string Label);
    [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [DispId(4)]
    void MouseDrawPoint([In] short ObjectType, [In] double xAxisValue, [In] double y1AxisValue, [In] double y2AxisValue);
    [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [DispId(5)]
    void GraphPercentComplete([In] short Percent);
    [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [DispId(6)]
    void TooltipOnObject([In] short GraphSource, [In] short ObjectType, [In] short ObjectNumber, [In] short ObjectRef, [MarshalAs(UnmanagedType.BStr)] [In] string TooltipText);
    /// <summary>
    /// DataRow is an int, unlike the short class and column arguments, so row numbers are not
    /// limited to the short maximum of 32767.
    /// </summary>
    [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [DispId(7)]
    void TooltipOnData([In] short GraphSource, [In] short DataClass, [In] short DataColumn, [In] int DataRow, [MarshalAs(UnmanagedType.BStr)] [In] string TooltipText);
    [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [DispId(8)]
    void FoundData([In] short DataSource, [In] short DataClass, [In] short DataColumn, [In] int DataRow, [In] short button);
    [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [DispId(9)]
    void FoundObject([In] short ObjectSource, [In] short ObjectClass, [In] short ObjectNumber, [In] short ObjectRef, [In] short button);
    [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [DispId(10)]
    void MouseMoveData([In] short DataClass, [In] short DataColumn, [In] int DataRow, [In] double xScaleStart, [In] double y1ScaleStart, [In] double y2ScaleStart, [In] double xScaleEnd, [In] double y1ScaleEnd, [In] double y2ScaleEnd);
    /// <summary>
    /// Data is marshaled as a VARIANT (UnmanagedType.Struct on object), so the handler receives
    /// whatever type the variant holds.
    /// </summary>
    [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [DispId(11)]
    void OLEDragDrop([MarshalAs(UnmanagedType.Struct)] [In] object Data, [In] int Effect, [In] short button, [In] short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] [In] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] [In] int y, [In] short Class, [In] int Row_or_Number, [In] short Column_or_Axis);
    /// <summary>
    /// Takes the same leading drag arguments as OLEDragDrop, but a single State short replaces the
    /// Class, Row_or_Number and Column_or_Axis trio.
    /// </summary>
    [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
    [DispId(12)]
    void OLEDragOver([MarshalAs(UnmanagedType.Struct)] [In] object Data, [In] int Effect, [In] short button, [In] short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] [In] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] [In] int y, [In] short State);
  }
}
