/*
 * Holds the whole state of the sink helper: one integer and one public delegate field per event,
 * each typed by its matching handler delegate and read by the method of the same event name.
 */
namespace FLPGRFLib
{
  public sealed partial class _DFlpGrfEvents_SinkHelper
  {
    /// <summary>
    /// The constructor sets it to 0, and none of the event methods read it.
    /// </summary>
    public int m_dwCookie;
    /// <summary>
    /// Because the fields are public, each can be replaced by plain assignment; combining with +=
    /// makes a multicast delegate, and for ref parameters each target then sees the earlier one's
    /// writes, with the last value going back.
    /// </summary>
    public _DFlpGrfEvents_ClickEventHandler m_ClickDelegate;
    public _DFlpGrfEvents_DblClickEventHandler m_DblClickDelegate;
    public _DFlpGrfEvents_ErrorEventHandler m_ErrorDelegate;
    public _DFlpGrfEvents_KeyDownEventHandler m_KeyDownDelegate;
    public _DFlpGrfEvents_KeyPressEventHandler m_KeyPressDelegate;
    public _DFlpGrfEvents_KeyUpEventHandler m_KeyUpDelegate;
    public _DFlpGrfEvents_MouseDownEventHandler m_MouseDownDelegate;
    public _DFlpGrfEvents_MouseMoveEventHandler m_MouseMoveDelegate;
    public _DFlpGrfEvents_MouseUpEventHandler m_MouseUpDelegate;
    public _DFlpGrfEvents_MouseDrawPercentEventHandler m_MouseDrawPercentDelegate;
    public _DFlpGrfEvents_MouseDrawScaleEventHandler m_MouseDrawScaleDelegate;
    public _DFlpGrfEvents_PassLabelEventHandler m_PassLabelDelegate;
    public _DFlpGrfEvents_MouseDrawPointEventHandler m_MouseDrawPointDelegate;
    public _DFlpGrfEvents_GraphPercentCompleteEventHandler m_GraphPercentCompleteDelegate;
    public _DFlpGrfEvents_TooltipOnObjectEventHandler m_TooltipOnObjectDelegate;
    public _DFlpGrfEvents_TooltipOnDataEventHandler m_TooltipOnDataDelegate;
    public _DFlpGrfEvents_FoundDataEventHandler m_FoundDataDelegate;
    public _DFlpGrfEvents_FoundObjectEventHandler m_FoundObjectDelegate;
    public _DFlpGrfEvents_MouseMoveDataEventHandler m_MouseMoveDataDelegate;
    public _DFlpGrfEvents_OLEDragDropEventHandler m_OLEDragDropDelegate;
    public _DFlpGrfEvents_OLEDragOverEventHandler m_OLEDragOverDelegate;
  }
}
