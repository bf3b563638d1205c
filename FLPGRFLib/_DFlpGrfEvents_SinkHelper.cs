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
    public void Error (short a, ref string b, int c, string d, string e, int f, ref bool g)
    {
      if (m_ErrorDelegate != null) {
        m_ErrorDelegate(a, ref b, c, d, e, f, ref g);
          return;
      }
    }
    public void KeyDown (ref short a, short b)
    {
      if (m_KeyDownDelegate != null) {
        m_KeyDownDelegate(ref a, b);
          return;
      }
    }
    public void KeyPress (ref short a)
    {
      if (m_KeyPressDelegate != null) {
        m_KeyPressDelegate(ref a);
          return;
      }
    }
    public void KeyUp (ref short a, short b)
    {
      if (m_KeyUpDelegate != null) {
        m_KeyUpDelegate(ref a, b);
          return;
      }
    }
    public void MouseDown (short a, short b, int c, int d)
    {
      if (m_MouseDownDelegate != null) {
        m_MouseDownDelegate(a, b, c, d);
          return;
      }
    }
    public void MouseMove (short a, short b, int c, int d)
    {
      if (m_MouseMoveDelegate != null) {
        m_MouseMoveDelegate(a, b, c, d);
          return;
      }
    }
    public void MouseUp (short a, short b, int c, int d)
    {
      if (m_MouseUpDelegate != null) {
        m_MouseUpDelegate(a, b, c, d);
          return;
      }
    }
    public void MouseDrawPercent (short a, double b, double c, double d, double e)
    {
      if (m_MouseDrawPercentDelegate != null) {
        m_MouseDrawPercentDelegate(a, b, c, d, e);
          return;
      }
    }
    public void MouseDrawScale (short a, double b, double c, double d, double e, double f, double g)
    {
      if (m_MouseDrawScaleDelegate != null) {
        m_MouseDrawScaleDelegate(a, b, c, d, e, f, g);
          return;
      }
    }
    public void PassLabel (short a, int b, int c, string d)
    {
      if (m_PassLabelDelegate != null) {
        m_PassLabelDelegate(a, b, c, d);
          return;
      }
    }
    public void MouseDrawPoint (short a, double b, double c, double d)
    {
      if (m_MouseDrawPointDelegate != null) {
        m_MouseDrawPointDelegate(a, b, c, d);
          return;
      }
    }
    public void GraphPercentComplete (short a)
    {
      if (m_GraphPercentCompleteDelegate != null) {
        m_GraphPercentCompleteDelegate(a);
          return;
      }
    }
    public void TooltipOnObject (short a, short b, short c, short d, string e)
    {
      if (m_TooltipOnObjectDelegate != null) {
        m_TooltipOnObjectDelegate(a, b, c, d, e);
          return;
      }
    }
    public void TooltipOnData (short a, short b, short c, int d, string e)
    {
      if (m_TooltipOnDataDelegate != null) {
        m_TooltipOnDataDelegate(a, b, c, d, e);
          return;
      }
    }
    public void FoundData (short a, short b, short c, int d, short e)
    {
      if (m_FoundDataDelegate != null) {
        m_FoundDataDelegate(a, b, c, d, e);
          return;
      }
    }
    public void FoundObject (short a, short b, short c, short d, short e)
    {
      if (m_FoundObjectDelegate != null) {
        m_FoundObjectDelegate(a, b, c, d, e);
          return;
      }
    }
    public void MouseMoveData (short a, short b, int c, double d, double e, double f, double g, double h, double i)
    {
      if (m_MouseMoveDataDelegate != null) {
        m_MouseMoveDataDelegate(a, b, c, d, e, f, g, h, i);
          return;
      }
    }
    /// <summary>
    /// Parameter order must match the interface: data, effect, button, shift, x, y, class, row or
    /// number, and column or axis.
    /// </summary>
    public void OLEDragDrop (object a, int b, short c, short d, int e, int f, short g, int h, short i)
    {
      if (m_OLEDragDropDelegate != null) {
        m_OLEDragDropDelegate(a, b, c, d, e, f, g, h, i);
          return;
      }
    }
    public void OLEDragOver (object a, int b, short c, short d, int e, int f, short g)
    {
      if (m_OLEDragOverDelegate != null) {
        m_OLEDragOverDelegate(a, b, c, d, e, f, g);
          return;
      }
    }
    /// <summary>
    /// Starts with a cookie of 0 and no handlers, so every event is ignored until a delegate is
    /// assigned.
    /// </summary>
    internal _DFlpGrfEvents_SinkHelper ()
    {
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
