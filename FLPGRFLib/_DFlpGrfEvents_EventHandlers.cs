/*
 * Declares the callback types that the sink helper stores in its fields and calls from its
 * interface methods, one per event with the same parameter list. Arguments are of two kinds:
 * values that only report to the handler, and the ref ones, which are Description and
 * CancelDisplay in Error, KeyCode in KeyDown and KeyUp, and KeyAscii in KeyPress.
 */
namespace FLPGRFLib
{
  /// <summary>
  /// One delegate per event of _DFlpGrfEvents, with the event's own parameters; the ref
  /// parameters carry a handler's changes back to the control.
  /// </summary>
  public delegate void _DFlpGrfEvents_ClickEventHandler();
  public delegate void _DFlpGrfEvents_DblClickEventHandler();
  public delegate void _DFlpGrfEvents_ErrorEventHandler(short Number, ref string Description, int Scode, string Source, string HelpFile, int HelpContext, ref bool CancelDisplay);
  public delegate void _DFlpGrfEvents_KeyDownEventHandler(ref short KeyCode, short Shift);
  public delegate void _DFlpGrfEvents_KeyPressEventHandler(ref short KeyAscii);
  public delegate void _DFlpGrfEvents_KeyUpEventHandler(ref short KeyCode, short Shift);
  /// <summary>
  /// Mouse down, move and up share one signature with integer x and y, whereas the draw events
  /// below take double coordinates.
  /// </summary>
  public delegate void _DFlpGrfEvents_MouseDownEventHandler(short button, short Shift, int x, int y);
  public delegate void _DFlpGrfEvents_MouseMoveEventHandler(short button, short Shift, int x, int y);
  public delegate void _DFlpGrfEvents_MouseUpEventHandler(short button, short Shift, int x, int y);
  public delegate void _DFlpGrfEvents_MouseDrawPercentEventHandler(short ObjectType, double x1, double y1, double x2, double y2);
  /// <summary>
  /// Bounds come in lower, upper pairs for each axis, x then y1 then y2; since all six are doubles,
  /// a swapped pair still compiles and is passed on unnoticed.
  /// </summary>
  public delegate void _DFlpGrfEvents_MouseDrawScaleEventHandler(short ObjectType, double xLower, double xUpper, double y1Lower, double y1Upper, double y2Lower, double y2Upper);
  public delegate void _DFlpGrfEvents_PassLabelEventHandler(short Source, int row, int Column, string Label);
  public delegate void _DFlpGrfEvents_MouseDrawPointEventHandler(short ObjectType, double xAxisValue, double y1AxisValue, double y2AxisValue);
  public delegate void _DFlpGrfEvents_GraphPercentCompleteEventHandler(short Percent);
  public delegate void _DFlpGrfEvents_TooltipOnObjectEventHandler(short GraphSource, short ObjectType, short ObjectNumber, short ObjectRef, string TooltipText);
  public delegate void _DFlpGrfEvents_TooltipOnDataEventHandler(short GraphSource, short DataClass, short DataColumn, int DataRow, string TooltipText);
  public delegate void _DFlpGrfEvents_FoundDataEventHandler(short DataSource, short DataClass, short DataColumn, int DataRow, short button);
  public delegate void _DFlpGrfEvents_FoundObjectEventHandler(short ObjectSource, short ObjectClass, short ObjectNumber, short ObjectRef, short button);
  /// <summary>
  /// The order differs from MouseDrawScale: the three start values come first, then the three end
  /// values.
  /// </summary>
  public delegate void _DFlpGrfEvents_MouseMoveDataEventHandler(short DataClass, short DataColumn, int DataRow, double xScaleStart, double y1ScaleStart, double y2ScaleStart, double xScaleEnd, double y1ScaleEnd, double y2ScaleEnd);
  public delegate void _DFlpGrfEvents_OLEDragDropEventHandler(object Data, int Effect, short button, short Shift, int x, int y, short Class, int Row_or_Number, short Column_or_Axis);
  public delegate void _DFlpGrfEvents_OLEDragOverEventHandler(object Data, int Effect, short button, short Shift, int x, int y, short State);
}
