/*
 * Implements the _DFlpGrfEvents interface as a hidden class with no generated class interface, so
 * COM sees it only through that interface. Each interface call is turned into a call on the
 * matching delegate field from the other part of this partial class. Control enters through an
 * interface method, which checks its field and passes every argument unchanged and in the same
 * order to the delegate. The only shared state is those public fields and the cookie. The
 * constructor is internal to the assembly and leaves them null and 0, so handlers must be assigned
 * after construction before any event reaches user code.
 */
namespace FLPGRFLib
{
  using System.Runtime.InteropServices;
  using System.Runtime.CompilerServices;

  [TypeLibType(TypeLibTypeFlags.FHidden)]
  [ClassInterface(ClassInterfaceType.None)]
  public sealed partial class _DFlpGrfEvents_SinkHelper : _DFlpGrfEvents
  {
    /// <summary>
    /// Every handler forwards only when its delegate is set. Otherwise the event is dropped
    /// silently, with no default action and no exception.
    /// </summary>
    public void Click ()
    {
      // The delegate runs synchronously, so the method returns only after every combined handler
      // has finished, and an exception thrown by a handler propagates to the caller.
      if (m_ClickDelegate != null) {
        m_ClickDelegate();
          return;
      }
    }
    public void DblClick ()
    {
      if (m_DblClickDelegate != null) {
        m_DblClickDelegate();
          return;
      }
    }
    /// <summary>
    /// The ref arguments are passed straight through, so values the delegate writes go back to the
    /// control.
    /// </summary>
    public void Error (short Number, ref string Description, int Scode, string Source, string HelpFile, int HelpContext, ref bool CancelDisplay)
    {
      // With no handler set, both ref arguments come back as passed; a CancelDisplay of false
      // stays false.
      if (m_ErrorDelegate != null) {
        m_ErrorDelegate(Number, ref Description, Scode, Source, HelpFile, HelpContext, ref CancelDisplay);
          return;
      }
    }
    public void KeyDown (ref short KeyCode, short Shift)
    {
      if (m_KeyDownDelegate != null) {
        // A handler that writes KeyCode changes the caller's variable: if 65 is passed in and the
        // handler sets it to 0, the caller reads 0 afterwards.
        m_KeyDownDelegate(ref KeyCode, Shift);
          return;
      }
    }
    public void KeyPress (ref short KeyAscii)
    {
      if (m_KeyPressDelegate != null) {
        // KeyAscii works the same way, so a handler can replace or zero the key that the caller
        // reads after the call.
        m_KeyPressDelegate(ref KeyAscii);
          return;
      }
    }
    public void KeyUp (ref short KeyCode, short Shift)
    {
      if (m_KeyUpDelegate != null) {
        m_KeyUpDelegate(ref KeyCode, Shift);
          return;
      }
    }
    public void MouseDown (short button, short Shift, int x, int y)
    {
      if (m_MouseDownDelegate != null) {
        m_MouseDownDelegate(button, Shift, x, y);
          return;
      }
    }
    public void MouseMove (short button, short Shift, int x, int y)
    {
      if (m_MouseMoveDelegate != null) {
        // Every move is forwarded as it arrives, with no filtering of repeated positions.
        m_MouseMoveDelegate(button, Shift, x, y);
          return;
      }
    }
    public void MouseUp (short button, short Shift, int x, int y)
    {
      if (m_MouseUpDelegate != null) {
        m_MouseUpDelegate(button, Shift, x, y);
          return;
      }
    }
    public void MouseDrawPercent (short ObjectType, double x1, double y1, double x2, double y2)
    {
      if (m_MouseDrawPercentDelegate != null) {
        m_MouseDrawPercentDelegate(ObjectType, x1, y1, x2, y2);
          return;
      }
    }
    public void MouseDrawScale (short ObjectType, double xLower, double xUpper, double y1Lower, double y1Upper, double y2Lower, double y2Upper)
    {
      if (m_MouseDrawScaleDelegate != null) {
        // All seven arguments keep their order; because every bound is a double, swapping two here
        // would compile and silently mix up axes.
        m_MouseDrawScaleDelegate(ObjectType, xLower, xUpper, y1Lower, y1Upper, y2Lower, y2Upper);
          return;
      }
    }
    public void PassLabel (short Source, int row, int Column, string Label)
    {
      // Label is forwarded without a null check, so handlers must accept whatever string arrives.
      if (m_PassLabelDelegate != null) {
        m_PassLabelDelegate(Source, row, Column, Label);
          return;
      }
    }
    public void MouseDrawPoint (short ObjectType, double xAxisValue, double y1AxisValue, double y2AxisValue)
    {
      if (m_MouseDrawPointDelegate != null) {
        m_MouseDrawPointDelegate(ObjectType, xAxisValue, y1AxisValue, y2AxisValue);
          return;
      }
    }
    public void GraphPercentComplete (short Percent)
    {
      if (m_GraphPercentCompleteDelegate != null) {
        // Percent is passed on as given, with no range check in this method.
        m_GraphPercentCompleteDelegate(Percent);
          return;
      }
    }
    public void TooltipOnObject (short GraphSource, short ObjectType, short ObjectNumber, short ObjectRef, string TooltipText)
    {
      if (m_TooltipOnObjectDelegate != null) {
        m_TooltipOnObjectDelegate(GraphSource, ObjectType, ObjectNumber, ObjectRef, TooltipText);
          return;
      }
    }
    public void TooltipOnData (short GraphSource, short DataClass, short DataColumn, int DataRow, string TooltipText)
    {
      if (m_TooltipOnDataDelegate != null) {
        m_TooltipOnDataDelegate(GraphSource, DataClass, DataColumn, DataRow, TooltipText);
          return;
      }
    }
    public void FoundData (short DataSource, short DataClass, short DataColumn, int DataRow, short button)
    {
      if (m_FoundDataDelegate != null) {
        m_FoundDataDelegate(DataSource, DataClass, DataColumn, DataRow, button);
          return;
      }
    }
    public void FoundObject (short ObjectSource, short ObjectClass, short ObjectNumber, short ObjectRef, short button)
    {
      if (m_FoundObjectDelegate != null) {
        m_FoundObjectDelegate(ObjectSource, ObjectClass, ObjectNumber, ObjectRef, button);
          return;
      }
    }
    public void MouseMoveData (short DataClass, short DataColumn, int DataRow, double xScaleStart, double y1ScaleStart, double y2ScaleStart, double xScaleEnd, double y1ScaleEnd, double y2ScaleEnd)
    {
      if (m_MouseMoveDataDelegate != null) {
        // Nine arguments, six of them doubles, go through by position; the start values come
        // before the end values.
        m_MouseMoveDataDelegate(DataClass, DataColumn, DataRow, xScaleStart, y1ScaleStart, y2ScaleStart, xScaleEnd, y1ScaleEnd, y2ScaleEnd);
          return;
      }
    }
    /// <summary>
    /// Parameter order must match the interface: data, effect, button, shift, x, y, class, row or
    /// number, and column or axis.
    /// </summary>
    public void OLEDragDrop (object Data, int Effect, short button, short Shift, int x, int y, short Class, int Row_or_Number, short Column_or_Axis)
    {
      if (m_OLEDragDropDelegate != null) {
        // Data is forwarded as the same object reference, so the handler reads whatever the caller
        // put in it.
        m_OLEDragDropDelegate(Data, Effect, button, Shift, x, y, Class, Row_or_Number, Column_or_Axis);
          return;
      }
    }
    public void OLEDragOver (object Data, int Effect, short button, short Shift, int x, int y, short State)
    {
      if (m_OLEDragOverDelegate != null) {
        // Effect is passed by value here, so a handler's change to it does not reach the caller.
        m_OLEDragOverDelegate(Data, Effect, button, Shift, x, y, State);
          return;
      }
    }
    /// <summary>
    /// Starts with a cookie of 0 and no handlers, so every event is ignored until a delegate is
    /// assigned.
    /// </summary>
    internal _DFlpGrfEvents_SinkHelper ()
    {
      // These assignments restate the fields' default values, so the starting state can be seen in
      // one place.
      m_dwCookie = 0;
      m_ClickDelegate = null;
      m_DblClickDelegate = null;
      m_ErrorDelegate = null;
      m_KeyDownDelegate = null;
      m_KeyPressDelegate = null;
      m_KeyUpDelegate = null;
      m_MouseDownDelegate = null;
      m_MouseMoveDelegate = null;
      m_MouseUpDelegate = null;
      m_MouseDrawPercentDelegate = null;
      m_MouseDrawScaleDelegate = null;
      m_PassLabelDelegate = null;
      m_MouseDrawPointDelegate = null;
      m_GraphPercentCompleteDelegate = null;
      m_TooltipOnObjectDelegate = null;
      m_TooltipOnDataDelegate = null;
      m_FoundDataDelegate = null;
      m_FoundObjectDelegate = null;
      m_MouseMoveDataDelegate = null;
      m_OLEDragDropDelegate = null;
      m_OLEDragOverDelegate = null;
    }
  }
}
