/*
 * Forwards events from the FLPGRFLib COM control's _DFlpGrfEvents interface to .NET events on the
 * AxFlpGrf wrapper, with warning 1591 (missing XML docs) switched off until the end of the file.
 * Each interface method packs its arguments into an event-args object and passes it to the
 * matching Raise method on the parent, with the parent as sender. For Error, KeyDown, KeyPress and
 * KeyUp, the by-reference values are read back from the args object once handlers return, so a
 * handler's change reaches the control. The delegates below give the handler signature for each
 * args type.
 */
#pragma warning disable 1591

namespace AxFLPGRFLib {
    
    
    /// <summary>Event multicaster helper class for the <c>AxFLPGRFLib.AxFlpGrf</c> ActiveX control.</summary>
    [System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class AxFlpGrfEventMulticaster : FLPGRFLib._DFlpGrfEvents {
        /// <summary>
        /// Assigned only in the constructor and read by every event method, both as the target of
        /// the raise call and as the sender, so a null parent makes each incoming event throw a
        /// NullReferenceException.
        /// </summary>
        private AxFlpGrf parent;
        
        /// <summary>
        /// Binds this sink to one wrapper; all events that arrive through it are raised on that
        /// wrapper alone.
        /// </summary>
        public AxFlpGrfEventMulticaster(AxFlpGrf parent) {
            this.parent = parent;
        }
        
        /// <summary>
        /// Click carries no data, so a new empty EventArgs is made per call; handlers see the
        /// wrapper, not this multicaster, as sender.
        /// </summary>
        public virtual void Click() {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnClickEvent(parent, e);
        }
        
        /// <summary>
        /// Same shape as Click, but routed through RaiseOnDblClick.
        /// </summary>
        public virtual void DblClick() {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnDblClick(parent, e);
        }
        
        public virtual void Error(short number, ref string description, int scode, string source, string helpFile, int helpContext, ref bool cancelDisplay) {
            _DFlpGrfEvents_ErrorEvent e = new _DFlpGrfEvents_ErrorEvent(number, description, scode, source, helpFile, helpContext, cancelDisplay);
            parent.RaiseOnError(parent, e);
            // Must follow the raise call: reading the fields earlier would hand back the caller's
            // original values and lose any handler's changes.
            description = e.description;
            cancelDisplay = e.cancelDisplay;
        }
        
        /// <summary>
        /// keyCode is ref and copied back after handlers run; shift is passed by value and is not
        /// returned. For example, a handler that sets e.keyCode to 0 makes the caller's keyCode 0
        /// when this method returns.
        /// </summary>
        public virtual void KeyDown(ref short keyCode, short shift) {
            _DFlpGrfEvents_KeyDownEvent e = new _DFlpGrfEvents_KeyDownEvent(keyCode, shift);
            parent.RaiseOnKeyDownEvent(parent, e);
            keyCode = e.keyCode;
        }
        
        /// <summary>
        /// keyAscii makes the same round trip: the value put into e.keyAscii by the last handler to
        /// change it is written back to the caller.
        /// </summary>
        public virtual void KeyPress(ref short keyAscii) {
            _DFlpGrfEvents_KeyPressEvent e = new _DFlpGrfEvents_KeyPressEvent(keyAscii);
            parent.RaiseOnKeyPressEvent(parent, e);
            keyAscii = e.keyAscii;
        }
        
        /// <summary>
        /// Mirrors KeyDown: keyCode is written back, shift is not.
        /// </summary>
        public virtual void KeyUp(ref short keyCode, short shift) {
            _DFlpGrfEvents_KeyUpEvent e = new _DFlpGrfEvents_KeyUpEvent(keyCode, shift);
            parent.RaiseOnKeyUpEvent(parent, e);
            keyCode = e.keyCode;
        }
        
        /// <summary>
        /// Mouse button events have no ref parameters, so nothing is copied back, and changes a
        /// handler makes to e do not reach the caller.
        /// </summary>
        public virtual void MouseDown(short button, short shift, int x, int y) {
            _DFlpGrfEvents_MouseDownEvent e = new _DFlpGrfEvents_MouseDownEvent(button, shift, x, y);
            parent.RaiseOnMouseDownEvent(parent, e);
        }
        
        /// <summary>
        /// Like MouseDown, a one-way forward of button, shift and the x and y coordinates.
        /// </summary>
        public virtual void MouseMove(short button, short shift, int x, int y) {
            _DFlpGrfEvents_MouseMoveEvent e = new _DFlpGrfEvents_MouseMoveEvent(button, shift, x, y);
            parent.RaiseOnMouseMoveEvent(parent, e);
        }
        
        public virtual void MouseUp(short button, short shift, int x, int y) {
            _DFlpGrfEvents_MouseUpEvent e = new _DFlpGrfEvents_MouseUpEvent(button, shift, x, y);
            parent.RaiseOnMouseUpEvent(parent, e);
        }
        
        /// <summary>
        /// The four double coordinates are forwarded unchanged along with objectType; nothing is
        /// returned.
        /// </summary>
        public virtual void MouseDrawPercent(short objectType, double x1, double y1, double x2, double y2) {
            _DFlpGrfEvents_MouseDrawPercentEvent e = new _DFlpGrfEvents_MouseDrawPercentEvent(objectType, x1, y1, x2, y2);
            parent.RaiseOnMouseDrawPercent(parent, e);
        }
        
        /// <summary>
        /// Seven values go to the args constructor in the order received: objectType, then the x
        /// range, then the y1 range, then the y2 range, each as lower and upper bound.
        /// </summary>
        public virtual void MouseDrawScale(short objectType, double xLower, double xUpper, double y1Lower, double y1Upper, double y2Lower, double y2Upper) {
            _DFlpGrfEvents_MouseDrawScaleEvent e = new _DFlpGrfEvents_MouseDrawScaleEvent(objectType, xLower, xUpper, y1Lower, y1Upper, y2Lower, y2Upper);
            parent.RaiseOnMouseDrawScale(parent, e);
        }
        
        /// <summary>
        /// label is a plain string parameter, so a handler's edit to it is not passed back to the
        /// caller.
        /// </summary>
        public virtual void PassLabel(short source, int row, int column, string label) {
            _DFlpGrfEvents_PassLabelEvent e = new _DFlpGrfEvents_PassLabelEvent(source, row, column, label);
            parent.RaiseOnPassLabel(parent, e);
        }
        
        /// <summary>
        /// One x value and two y values are forwarded with objectType; nothing is returned.
        /// </summary>
        public virtual void MouseDrawPoint(short objectType, double xAxisValue, double y1AxisValue, double y2AxisValue) {
            _DFlpGrfEvents_MouseDrawPointEvent e = new _DFlpGrfEvents_MouseDrawPointEvent(objectType, xAxisValue, y1AxisValue, y2AxisValue);
            parent.RaiseOnMouseDrawPoint(parent, e);
        }
        
        /// <summary>
        /// percent is forwarded as the short received, with no range check or scaling here.
        /// </summary>
        public virtual void GraphPercentComplete(short percent) {
            _DFlpGrfEvents_GraphPercentCompleteEvent e = new _DFlpGrfEvents_GraphPercentCompleteEvent(percent);
            parent.RaiseOnGraphPercentComplete(parent, e);
        }
        
        /// <summary>
        /// tooltipText is passed by value, so unlike Error's description it is not read back after
        /// handlers run.
        /// </summary>
        public virtual void TooltipOnObject(short graphSource, short objectType, short objectNumber, short objectRef, string tooltipText) {
            _DFlpGrfEvents_TooltipOnObjectEvent e = new _DFlpGrfEvents_TooltipOnObjectEvent(graphSource, objectType, objectNumber, objectRef, tooltipText);
            parent.RaiseOnTooltipOnObject(parent, e);
        }
        
        /// <summary>
        /// Same pattern as TooltipOnObject, keyed by data class, column and row instead of object
        /// fields.
        /// </summary>
        public virtual void TooltipOnData(short graphSource, short dataClass, short dataColumn, int dataRow, string tooltipText) {
            _DFlpGrfEvents_TooltipOnDataEvent e = new _DFlpGrfEvents_TooltipOnDataEvent(graphSource, dataClass, dataColumn, dataRow, tooltipText);
            parent.RaiseOnTooltipOnData(parent, e);
        }
        
        /// <summary>
        /// A one-way forward; button comes last in both the parameter list and the args constructor
        /// call.
        /// </summary>
        public virtual void FoundData(short dataSource, short dataClass, short dataColumn, int dataRow, short button) {
            _DFlpGrfEvents_FoundDataEvent e = new _DFlpGrfEvents_FoundDataEvent(dataSource, dataClass, dataColumn, dataRow, button);
            parent.RaiseOnFoundData(parent, e);
        }
        
        /// <summary>
        /// Same argument order as FoundData, with object source, class, number and ref in place of
        /// the data fields.
        /// </summary>
        public virtual void FoundObject(short objectSource, short objectClass, short objectNumber, short objectRef, short button) {
            _DFlpGrfEvents_FoundObjectEvent e = new _DFlpGrfEvents_FoundObjectEvent(objectSource, objectClass, objectNumber, objectRef, button);
            parent.RaiseOnFoundObject(parent, e);
        }
        
        /// <summary>
        /// Nine values are passed to the args constructor in the order received, start coordinates
        /// before end coordinates.
        /// </summary>
        public virtual void MouseMoveData(short dataClass, short dataColumn, int dataRow, double xScaleStart, double y1ScaleStart, double y2ScaleStart, double xScaleEnd, double y1ScaleEnd, double y2ScaleEnd) {
            _DFlpGrfEvents_MouseMoveDataEvent e = new _DFlpGrfEvents_MouseMoveDataEvent(dataClass, dataColumn, dataRow, xScaleStart, y1ScaleStart, y2ScaleStart, xScaleEnd, y1ScaleEnd, y2ScaleEnd);
            parent.RaiseOnMouseMoveData(parent, e);
        }
        
        public virtual void OLEDragDrop(object data, int effect, short button, short shift, int x, int y, short @class, int row_or_Number, short column_or_Axis) {
            _DFlpGrfEvents_OLEDragDropEvent e = new _DFlpGrfEvents_OLEDragDropEvent(data, effect, button, shift, x, y, @class, row_or_Number, column_or_Axis);
            parent.RaiseOnOLEDragDrop(parent, e);
        }
        
        /// <summary>
        /// effect is passed by value and not copied back, so a handler cannot change the drop
        /// effect the caller sees through this method.
        /// </summary>
        public virtual void OLEDragOver(object data, int effect, short button, short shift, int x, int y, short state) {
            _DFlpGrfEvents_OLEDragOverEvent e = new _DFlpGrfEvents_OLEDragOverEvent(data, effect, button, shift, x, y, state);
            parent.RaiseOnOLEDragOver(parent, e);
        }
    }
    
    /// <summary>Delegate to handle the Error event.</summary>
    public delegate void _DFlpGrfEvents_ErrorEventHandler(object sender, _DFlpGrfEvents_ErrorEvent e);
    
    /// <summary>Delegate to handle the FoundData event.</summary>
    public delegate void _DFlpGrfEvents_FoundDataEventHandler(object sender, _DFlpGrfEvents_FoundDataEvent e);
    
    /// <summary>Delegate to handle the FoundObject event.</summary>
    public delegate void _DFlpGrfEvents_FoundObjectEventHandler(object sender, _DFlpGrfEvents_FoundObjectEvent e);
    
    /// <summary>Delegate to handle the GraphPercentComplete event.</summary>
    public delegate void _DFlpGrfEvents_GraphPercentCompleteEventHandler(object sender, _DFlpGrfEvents_GraphPercentCompleteEvent e);
    
    /// <summary>Delegate to handle the KeyDown event.</summary>
    public delegate void _DFlpGrfEvents_KeyDownEventHandler(object sender, _DFlpGrfEvents_KeyDownEvent e);
    
    /// <summary>Delegate to handle the KeyPress event.</summary>
    public delegate void _DFlpGrfEvents_KeyPressEventHandler(object sender, _DFlpGrfEvents_KeyPressEvent e);
    
    /// <summary>Delegate to handle the KeyUp event.</summary>
    public delegate void _DFlpGrfEvents_KeyUpEventHandler(object sender, _DFlpGrfEvents_KeyUpEvent e);
    
    /// <summary>Delegate to handle the MouseDown event.</summary>
    public delegate void _DFlpGrfEvents_MouseDownEventHandler(object sender, _DFlpGrfEvents_MouseDownEvent e);
    
    /// <summary>Delegate to handle the MouseDrawPercent event.</summary>
    public delegate void _DFlpGrfEvents_MouseDrawPercentEventHandler(object sender, _DFlpGrfEvents_MouseDrawPercentEvent e);
    
    /// <summary>Delegate to handle the MouseDrawPoint event.</summary>
    public delegate void _DFlpGrfEvents_MouseDrawPointEventHandler(object sender, _DFlpGrfEvents_MouseDrawPointEvent e);
    
    /// <summary>Delegate to handle the MouseDrawScale event.</summary>
    public delegate void _DFlpGrfEvents_MouseDrawScaleEventHandler(object sender, _DFlpGrfEvents_MouseDrawScaleEvent e);
    
    /// <summary>Delegate to handle the MouseMoveData event.</summary>
    public delegate void _DFlpGrfEvents_MouseMoveDataEventHandler(object sender, _DFlpGrfEvents_MouseMoveDataEvent e);
    
    /// <summary>Delegate to handle the MouseMove event.</summary>
    public delegate void _DFlpGrfEvents_MouseMoveEventHandler(object sender, _DFlpGrfEvents_MouseMoveEvent e);
    
    /// <summary>Delegate to handle the MouseUp event.</summary>
    public delegate void _DFlpGrfEvents_MouseUpEventHandler(object sender, _DFlpGrfEvents_MouseUpEvent e);
    
    /// <summary>Delegate to handle the OLEDragDrop event.</summary>
    public delegate void _DFlpGrfEvents_OLEDragDropEventHandler(object sender, _DFlpGrfEvents_OLEDragDropEvent e);
    
    /// <summary>Delegate to handle the OLEDragOver event.</summary>
    public delegate void _DFlpGrfEvents_OLEDragOverEventHandler(object sender, _DFlpGrfEvents_OLEDragOverEvent e);
    
    /// <summary>Delegate to handle the PassLabel event.</summary>
    public delegate void _DFlpGrfEvents_PassLabelEventHandler(object sender, _DFlpGrfEvents_PassLabelEvent e);
    
    /// <summary>Delegate to handle the TooltipOnData event.</summary>
    public delegate void _DFlpGrfEvents_TooltipOnDataEventHandler(object sender, _DFlpGrfEvents_TooltipOnDataEvent e);
    
    /// <summary>Delegate to handle the TooltipOnObject event.</summary>
    public delegate void _DFlpGrfEvents_TooltipOnObjectEventHandler(object sender, _DFlpGrfEvents_TooltipOnObjectEvent e);
}

#pragma warning restore 1591
