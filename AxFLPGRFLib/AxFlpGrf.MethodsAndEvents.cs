/*
 * Forwards the graph control's methods to the COM interface held in ocx, and passes the control's
 * events on to .NET handlers. Every forwarding method first checks ocx and throws
 * InvalidActiveXStateException when it is null, so calls only work once AttachInterfaces has cast
 * GetOcx() into ocx. CreateSink then hands ocx to a connection point cookie with an event
 * multicaster built on this control, so it depends on ocx already being set; DetachSink
 * disconnects that cookie. The Raise methods call the matching handler delegate when one is
 * attached, passing event objects whose public fields are copied straight from their constructor
 * arguments.
 */
using AxHost = System.Windows.Forms.AxHost;
using System;
using System.Drawing.Design;
using System.Drawing;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace AxFLPGRFLib
{
	public partial class AxFlpGrf : AxHost
	{
		/// <summary>
		/// Sets the line pattern of one data cell, addressed by row and column, on the COM control.
		/// </summary>
		public virtual void set_DataPattern(int row, int column, FLPGRFLib.flpLinePattern param0)
		{
			// Throwing here when ocx is null gives a catchable error that names the method, in
			// place of a NullReferenceException on the next line; every forwarding method below
			// repeats this guard with its own name.
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_DataPattern", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.set_DataPattern(row, column, param0);
		}

		/// <summary>
		/// Returns the control's short legend value for the cell without converting it.
		/// </summary>
		public virtual short get_DataLegend(int row, int column)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_DataLegend", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.get_DataLegend(row, column);
		}

		public virtual void set_DataLegend(int row, int column, short param0)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_DataLegend", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.set_DataLegend(row, column, param0);
		}

		/// <summary>
		/// Size is read and written as a short per cell, keyed the same way as the legend and
		/// explode accessors.
		/// </summary>
		public virtual short get_DataSize(int row, int column)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_DataSize", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.get_DataSize(row, column);
		}

		public virtual void set_DataSize(int row, int column, short param0)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_DataSize", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.set_DataSize(row, column, param0);
		}

		public virtual short get_DataExplode(int row, int column)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_DataExplode", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.get_DataExplode(row, column);
		}

		public virtual void set_DataExplode(int row, int column, short param0)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_DataExplode", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.set_DataExplode(row, column, param0);
		}

		/// <summary>
		/// Graphs are addressed by a short graph number, not by row and column as the Data
		/// accessors are.
		/// </summary>
		public virtual bool get_GraphVisible(short graphNumber)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_GraphVisible", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.get_GraphVisible(graphNumber);
		}

		public virtual void set_GraphVisible(short graphNumber, bool param0)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_GraphVisible", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.set_GraphVisible(graphNumber, param0);
		}

		/// <summary>
		/// The back colour is passed as a short here, whereas AxisShadeRange takes its colour as a
		/// uint, so the two calls do not take colour values in the same form.
		/// </summary>
		public virtual void GraphAreaFrame(bool isFrame, short backColor, FLPGRFLib.flpGraphAreaFrameStyle frameStyle)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("GraphAreaFrame", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.GraphAreaFrame(isFrame, backColor, frameStyle);
		}

		/// <summary>
		/// The short the control returns is passed back to the caller unchanged.
		/// </summary>
		public virtual short ImageToClipboard()
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("ImageToClipboard", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.ImageToClipboard();
		}

		/// <summary>
		/// This overload exposes only the three required arguments and leaves the two optional COM
		/// parameters, bits and dPI, unset.
		/// </summary>
		public virtual bool ImageToFile(string fileName, short width, short height)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("ImageToFile", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			// The array needs five slots because the COM method takes five parameters; reflection
			// requires an argument for each one, even the optional ones.
			object[] args = new object[5];
			args[0] = fileName;
			args[1] = width;
			args[2] = height;
			// Missing.Value in the two trailing slots tells COM interop that bits and dPI were not
			// supplied, so the control falls back to its own defaults for them.
			args[3] = Missing.Value;
			args[4] = Missing.Value;

			// The method is looked up by name on the interface type and then invoked on the ocx
			// instance; any exception the control throws reaches the caller wrapped in a
			// TargetInvocationException.
			MethodInfo invoker = typeof(FLPGRFLib._DFlpGrf).GetMethod("ImageToFile");

			// The boxed result is unboxed straight to bool, so the control must return a boolean
			// value.
			return (bool)invoker.Invoke(ocx, args);
		}

		/// <summary>
		/// Both optional arguments are passed straight through as objects; passing Missing.Value
		/// for both gives the same call as the three-argument overload.
		/// </summary>
		public virtual bool ImageToFile(string fileName, short width, short height, object bits, object dPI)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("ImageToFile", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.ImageToFile(fileName, width, height, bits, dPI);
		}

		/// <summary>
		/// Uses the same reflection pattern as the three-argument ImageToFile, but leaves dPI and
		/// createPalette unset.
		/// </summary>
		public virtual bool ImageToGif(string fileName, short width, short height)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("ImageToGif", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			// The two trailing Missing.Value entries stand for dPI and createPalette, in that
			// order, matching the five-argument overload below.
			object[] args = new object[5];
			args[0] = fileName;
			args[1] = width;
			args[2] = height;
			args[3] = Missing.Value;
			args[4] = Missing.Value;

			MethodInfo invoker = typeof(FLPGRFLib._DFlpGrf).GetMethod("ImageToGif");

			return (bool)invoker.Invoke(ocx, args);
		}

		/// <summary>
		/// dPI and createPalette are typed object so a caller can pass Missing.Value for either one
		/// and leave just that argument unset.
		/// </summary>
		public virtual bool ImageToGif(string fileName, short width, short height, object dPI, object createPalette)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("ImageToGif", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.ImageToGif(fileName, width, height, dPI, createPalette);
		}

		/// <summary>
		/// Returns the control's boolean result for loading the named file.
		/// </summary>
		public virtual bool LoadGraph(string fileName)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("LoadGraph", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.LoadGraph(fileName);
		}

		/// <summary>
		/// The extension string is handed to the control as is.
		/// </summary>
		public virtual void LoadGraphDialog(string fileExt)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("LoadGraphDialog", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.LoadGraphDialog(fileExt);
		}

		/// <summary>
		/// ObjectPen and ObjectHotPen take the same arguments in the same order but call separate
		/// COM methods, so setting one does not set the other.
		/// </summary>
		public virtual void ObjectPen(short penFg, short penBg, FLPGRFLib.flpPenPattern penStyle, short penWidth, FLPGRFLib.flpMode penMode)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("ObjectPen", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.ObjectPen(penFg, penBg, penStyle, penWidth, penMode);
		}

		/// <summary>
		/// ObjectBrush and ObjectHotBrush mirror each other in the same way as the pen pair.
		/// </summary>
		public virtual void ObjectBrush(short brushFg, short brushBg, FLPGRFLib.flpBrushPattern brushStyle, FLPGRFLib.flpMode brushMode)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("ObjectBrush", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.ObjectBrush(brushFg, brushBg, brushStyle, brushMode);
		}

		/// <summary>
		/// The font is passed as a short handle plus alignment, justification and a short
		/// orientation, all forwarded unchanged.
		/// </summary>
		public virtual void ObjectFont(short fontHandle, FLPGRFLib.flpFontAlignment fontAlign, FLPGRFLib.flpJustification fontJustify, short fontOrient)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("ObjectFont", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.ObjectFont(fontHandle, fontAlign, fontJustify, fontOrient);
		}

		public virtual void ObjectHotBrush(short brushFg, short brushBg, FLPGRFLib.flpBrushPattern brushStyle, FLPGRFLib.flpMode brushMode)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("ObjectHotBrush", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.ObjectHotBrush(brushFg, brushBg, brushStyle, brushMode);
		}

		public virtual void ObjectHotFont(short fontHandle, FLPGRFLib.flpFontAlignment fontAlign, FLPGRFLib.flpJustification fontJustify, short fontOrient)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("ObjectHotFont", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.ObjectHotFont(fontHandle, fontAlign, fontJustify, fontOrient);
		}

		public virtual void ObjectHotPen(short penFg, short penBg, FLPGRFLib.flpPenPattern penStyle, short penWidth, FLPGRFLib.flpMode penMode)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("ObjectHotPen", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.ObjectHotPen(penFg, penBg, penStyle, penWidth, penMode);
		}

		public virtual void ObjectFindButton(short button)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("ObjectFindButton", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.ObjectFindButton(button);
		}

		/// <summary>
		/// Returns the int the control gives back for the added text object, with the coordinates
		/// passed through as doubles.
		/// </summary>
		public virtual int ObjectTextAdd(double x, double y, string text)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("ObjectTextAdd", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.ObjectTextAdd(x, y, text);
		}

		/// <summary>
		/// The rectangle kind comes first, then the two corner coordinates x1, y1 and x2, y2.
		/// </summary>
		public virtual int ObjectRectAdd(FLPGRFLib.flpObjectRectType type, double x1, double y1, double x2, double y2)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("ObjectRectAdd", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.ObjectRectAdd(type, x1, y1, x2, y2);
		}

		public virtual void AxisLengthToExp(short length)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("AxisLengthToExp", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.AxisLengthToExp(length);
		}

		/// <summary>
		/// The shade colour is a raw uint, and the lower and upper bounds are passed as given
		/// without any check on their order.
		/// </summary>
		public virtual void AxisShadeRange(uint shadeColor, double shadeLower, double shadeUpper)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("AxisShadeRange", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.AxisShadeRange(shadeColor, shadeLower, shadeUpper);
		}

		/// <summary>
		/// The offsets given here are the same kind of short pair that BackPictureOffset takes on
		/// its own.
		/// </summary>
		public virtual void BackPicture(string fileName, FLPGRFLib.flpBackPictureStyle style, short xOffset, short yOffset)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("BackPicture", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.BackPicture(fileName, style, xOffset, yOffset);
		}

		public virtual void BackPictureOffset(short xOffset, short yOffset)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("BackPictureOffset", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.BackPictureOffset(xOffset, yOffset);
		}

		/// <summary>
		/// The control returns an OLE colour, which AxHost.GetColorFromOleColor turns into a
		/// System.Drawing.Color, so reads give back a Color.
		/// </summary>
		public virtual Color get_DataColor(int row, int column)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_DataColor", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return GetColorFromOleColor(ocx.get_DataColor(row, column));
		}

		/// <summary>
		/// Unlike the getter, writes take the raw uint OLE colour with no conversion; for example,
		/// (uint)ColorTranslator.ToOle(Color.Red) gives 0x0000FF, because OLE colours store red in
		/// the low byte.
		/// </summary>
		public virtual void set_DataColor(int row, int column, uint param0)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_DataColor", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.set_DataColor(row, column, param0);
		}
		#region Connection Support

		/// <summary>
		/// Initializes the event multicaster and creates the ConnectionPointCookie.
		/// </summary>
		protected override void CreateSink()
		{
			// Any exception from building the multicaster or connecting is caught and discarded,
			// so a control that cannot connect still loads but never raises events through the
			// Raise methods.
			try 
			{
				// The multicaster is built with this control; the multicaster is later passed to
				// the cookie as the event sink.
				eventMulticaster = new AxFlpGrfEventMulticaster(this);
				// Connects the multicaster to ocx as the sink for the _DFlpGrfEvents interface,
				// and keeps the cookie so DetachSink can disconnect it later.
				cookie = new AxHost.ConnectionPointCookie(ocx, eventMulticaster, typeof(FLPGRFLib._DFlpGrfEvents));
			}
			catch(Exception){}
		}

		/// <summary>
		/// Disconnects the ConnectionPointCookie.
		/// </summary>
		protected override void DetachSink()
		{
			try 
			{
				// If CreateSink failed and cookie was never set, the NullReferenceException raised
				// here is caught along with any disconnect error.
				cookie.Disconnect();
			}
			catch(Exception){}
		}

		/// <summary>
		/// Called by AxHost when the ActiveX control is instantiated and
		/// ready to be bound.
		/// </summary>
		protected override void AttachInterfaces()
		{
			try
			{
				// If GetOcx returns something that is not a _DFlpGrf, the InvalidCastException is
				// swallowed and ocx keeps its previous value; while that value is null, every
				// forwarding method throws InvalidActiveXStateException.
				ocx = (FLPGRFLib._DFlpGrf) GetOcx();
			} 
			catch(Exception){}
		}

		#endregion Connection Support

		#region Event Firing Logic

		#region OnClickEvent
		/// <summary>
		/// Each Raise method tests its handler field for null so that nothing runs while no
		/// subscriber is attached; when several handlers are combined, they all run in the order
		/// they were added.
		/// </summary>
		internal void RaiseOnClickEvent(object sender, System.EventArgs e) {
			if (clickHandler != null) {
				clickHandler(sender, e);
			}
		}
		#endregion OnClickEvent

		#region OnDblClickEvent
		internal void RaiseOnDblClick(object sender, System.EventArgs e) {
			if (dblClickHandler != null) {
				dblClickHandler(sender, e);
			}
		}
		#endregion OnDblClickEvent

		#region OnErrorEvent
		/// <summary>
		/// The error object is a class passed by reference, so a handler that sets its fields, such
		/// as cancelDisplay, changes the same object the caller of RaiseOnError holds.
		/// </summary>
		internal void RaiseOnError(object sender, _DFlpGrfEvents_ErrorEvent e) {
			if (errorHandler != null) {
				errorHandler(sender, e);
			}
		}
		#endregion OnErrorEvent

		#region OnKeyDownEvent
		/// <summary>
		/// Key codes and shift state arrive as shorts, exactly as the event object's constructor
		/// stored them.
		/// </summary>
		internal void RaiseOnKeyDownEvent(object sender, _DFlpGrfEvents_KeyDownEvent e) {
			if (keyDownHandler != null) {
				keyDownHandler(sender, e);
			}
		}
		#endregion OnKeyDownEvent

		#region OnKeyPressEvent
		internal void RaiseOnKeyPressEvent(object sender, _DFlpGrfEvents_KeyPressEvent e) {
			if (keyPressHandler != null) {
				keyPressHandler(sender, e);
			}
		}
		#endregion OnKeyPressEvent

		#region OnKeyUpEvent
		internal void RaiseOnKeyUpEvent(object sender, _DFlpGrfEvents_KeyUpEvent e) {
			if (keyUpHandler != null) {
				keyUpHandler(sender, e);
			}
		}
		#endregion OnKeyUpEvent

		#region OnMouseDownEvent
		/// <summary>
		/// The mouse down, move and up events share the same button, shift, x and y layout.
		/// </summary>
		internal void RaiseOnMouseDownEvent(object sender, _DFlpGrfEvents_MouseDownEvent e) {
			if (mouseDownHandler != null) {
				mouseDownHandler(sender, e);
			}
		}
		#endregion OnMouseDownEvent

		#region OnMouseMoveEvent
		internal void RaiseOnMouseMoveEvent(object sender, _DFlpGrfEvents_MouseMoveEvent e) {
			if (mouseMoveHandler != null) {
				mouseMoveHandler(sender, e);
			}
		}
		#endregion OnMouseMoveEvent

		#region OnMouseUpEvent
		internal void RaiseOnMouseUpEvent(object sender, _DFlpGrfEvents_MouseUpEvent e) {
			if (mouseUpHandler != null) {
				mouseUpHandler(sender, e);
			}
		}
		#endregion OnMouseUpEvent

		#region OnMouseDrawPercent
		/// <summary>
		/// Drawing coordinates arrive as two double corner points together with a short object
		/// type.
		/// </summary>
		internal void RaiseOnMouseDrawPercent(object sender, _DFlpGrfEvents_MouseDrawPercentEvent e) {
			if (mouseDrawPercentHandler != null) {
				mouseDrawPercentHandler(sender, e);
			}
		}
		#endregion OnMouseDrawPercent

		#region OnMouseDrawScale
		/// <summary>
		/// Carries separate lower and upper bounds for the x axis and for both y axes.
		/// </summary>
		internal void RaiseOnMouseDrawScale(object sender, _DFlpGrfEvents_MouseDrawScaleEvent e) {
			if (mouseDrawScaleHandler != null) {
				mouseDrawScaleHandler(sender, e);
			}
		}
		#endregion OnMouseDrawScale

		#region OnPassLabel
		/// <summary>
		/// A handler may replace label in the shared object, and the caller of this method sees the
		/// change.
		/// </summary>
		internal void RaiseOnPassLabel(object sender, _DFlpGrfEvents_PassLabelEvent e) {
			if (passLabelHandler != null) {
				passLabelHandler(sender, e);
			}
		}
		#endregion OnPassLabel

		#region OnMouseDrawPoint
		internal void RaiseOnMouseDrawPoint(object sender, _DFlpGrfEvents_MouseDrawPointEvent e) {
			if (mouseDrawPointHandler != null) {
				mouseDrawPointHandler(sender, e);
			}
		}
		#endregion OnMouseDrawPoint

		#region OnGraphPercentComplete
		/// <summary>
		/// percent is a short, passed on as the control reported it, without clamping.
		/// </summary>
		internal void RaiseOnGraphPercentComplete(object sender, _DFlpGrfEvents_GraphPercentCompleteEvent e) {
			if (graphPercentCompleteHandler != null) {
				graphPercentCompleteHandler(sender, e);
			}
		}
		#endregion OnGraphPercentComplete

		#region OnTooltipOnObject
		/// <summary>
		/// tooltipText is a writable field, so a handler can change it and the caller of this
		/// method sees the new text.
		/// </summary>
		internal void RaiseOnTooltipOnObject(object sender, _DFlpGrfEvents_TooltipOnObjectEvent e) {
			if (tooltipOnObjectHandler != null) {
				tooltipOnObjectHandler(sender, e);
			}
		}
		#endregion OnTooltipOnObject

		#region OnTooltipOnData
		internal void RaiseOnTooltipOnData(object sender, _DFlpGrfEvents_TooltipOnDataEvent e) {
			if (tooltipOnDataHandler != null) {
				tooltipOnDataHandler(sender, e);
			}
		}
		#endregion OnTooltipOnData

		#region OnFoundData
		/// <summary>
		/// The found-data and found-object events both carry the mouse button next to their source,
		/// class and index fields.
		/// </summary>
		internal void RaiseOnFoundData(object sender, _DFlpGrfEvents_FoundDataEvent e) {
			if (foundDataHandler != null) {
				foundDataHandler(sender, e);
			}
		}
		#endregion OnFoundData

		#region OnFoundObject
		internal void RaiseOnFoundObject(object sender, _DFlpGrfEvents_FoundObjectEvent e) {
			if (foundObjectHandler != null) {
				foundObjectHandler(sender, e);
			}
		}
		#endregion OnFoundObject

		#region OnMouseMoveData
		internal void RaiseOnMouseMoveData(object sender, _DFlpGrfEvents_MouseMoveDataEvent e) {
			if (mouseMoveDataHandler != null) {
				mouseMoveDataHandler(sender, e);
			}
		}
		#endregion OnMouseMoveData

		#region OnOLEDragDrop
		/// <summary>
		/// effect is a writable field on a shared object, so a change a handler makes to it can be
		/// read back by the caller of this method.
		/// </summary>
		internal void RaiseOnOLEDragDrop(object sender, _DFlpGrfEvents_OLEDragDropEvent e) {
			if (oleDragDropHandler != null) {
				oleDragDropHandler(sender, e);
			}
		}
		#endregion OnOLEDragDrop

		#region OnOLEDragOver
		internal void RaiseOnOLEDragOver(object sender, _DFlpGrfEvents_OLEDragOverEvent e) {
			if (oleDragOverHandler != null) {
				oleDragOverHandler(sender, e);
			}
		}
		#endregion OnOLEDragOver

		#endregion Event Firing Logic

	}

	#region Event Type Classes

	/// <summary>
	/// Holds the error details in public mutable fields; the constructor copies each argument as
	/// is, with no validation.
	/// </summary>
	public class _DFlpGrfEvents_ErrorEvent {
		public short number;
		public string description;
		public int scode;
		public string source;
		public string helpFile;
		public int helpContext;
		public bool cancelDisplay;

		public _DFlpGrfEvents_ErrorEvent(short number, string description, int scode, string source,
			string helpFile, int helpContext, bool cancelDisplay) {
			this.number = number;
			this.description = description;
			this.scode = scode;
			this.source = source;
			this.helpFile = helpFile;
			this.helpContext = helpContext;
			this.cancelDisplay = cancelDisplay;
		}

	}

	/// <summary>
	/// The key down and key up event classes have the same two fields and constructor.
	/// </summary>
	public class _DFlpGrfEvents_KeyDownEvent {
		public short keyCode;
		public short shift;

		public _DFlpGrfEvents_KeyDownEvent(short keyCode, short shift) {
			this.keyCode = keyCode;
			this.shift = shift;
		}

	}

	/// <summary>
	/// Holds one short key value, which a handler can overwrite in place.
	/// </summary>
	public class _DFlpGrfEvents_KeyPressEvent {
		public short keyAscii;

		public _DFlpGrfEvents_KeyPressEvent(short keyAscii) {
			this.keyAscii = keyAscii;
		}

	}

	public class _DFlpGrfEvents_KeyUpEvent {
		public short keyCode;
		public short shift;

		public _DFlpGrfEvents_KeyUpEvent(short keyCode, short shift) {
			this.keyCode = keyCode;
			this.shift = shift;
		}

	}

	/// <summary>
	/// Coordinates are ints here, while the drawing events below use doubles.
	/// </summary>
	public class _DFlpGrfEvents_MouseDownEvent {
		public short button;
		public short shift;
		public int x;
		public int y;

		public _DFlpGrfEvents_MouseDownEvent(short button, short shift, int x, int y) {
			this.button = button;
			this.shift = shift;
			this.x = x;
			this.y = y;
		}

	}

	public class _DFlpGrfEvents_MouseMoveEvent {
		public short button;
		public short shift;
		public int x;
		public int y;

		public _DFlpGrfEvents_MouseMoveEvent(short button, short shift, int x, int y) {
			this.button = button;
			this.shift = shift;
			this.x = x;
			this.y = y;
		}

	}

	public class _DFlpGrfEvents_MouseUpEvent {
		public short button;
		public short shift;
		public int x;
		public int y;

		public _DFlpGrfEvents_MouseUpEvent(short button, short shift, int x, int y) {
			this.button = button;
			this.shift = shift;
			this.x = x;
			this.y = y;
		}

	}

	public class _DFlpGrfEvents_MouseDrawPercentEvent {
		public short objectType;
		public double x1;
		public double y1;
		public double x2;
		public double y2;

		public _DFlpGrfEvents_MouseDrawPercentEvent(short objectType, double x1, double y1, double x2, double y2) {
			this.objectType = objectType;
			this.x1 = x1;
			this.y1 = y1;
			this.x2 = x2;
			this.y2 = y2;
		}

	}

	/// <summary>
	/// The bounds are stored in constructor order: x lower and upper first, then y1, then y2.
	/// </summary>
	public class _DFlpGrfEvents_MouseDrawScaleEvent {
		public short objectType;
		public double xLower;
		public double xUpper;
		public double y1Lower;
		public double y1Upper;
		public double y2Lower;
		public double y2Upper;

		public _DFlpGrfEvents_MouseDrawScaleEvent(short objectType, double xLower, double xUpper, double y1Lower,
			double y1Upper, double y2Lower, double y2Upper) {
			this.objectType = objectType;
			this.xLower = xLower;
			this.xUpper = xUpper;
			this.y1Lower = y1Lower;
			this.y1Upper = y1Upper;
			this.y2Lower = y2Lower;
			this.y2Upper = y2Upper;
		}

	}

	/// <summary>
	/// source is a short here, unlike the string source in the error event.
	/// </summary>
	public class _DFlpGrfEvents_PassLabelEvent {
		public short source;
		public int row;
		public int column;
		public string label;

		public _DFlpGrfEvents_PassLabelEvent(short source, int row, int column, string label) {
			this.source = source;
			this.row = row;
			this.column = column;
			this.label = label;
		}

	}

	public class _DFlpGrfEvents_MouseDrawPointEvent {
		public short objectType;
		public double xAxisValue;
		public double y1AxisValue;
		public double y2AxisValue;

		public _DFlpGrfEvents_MouseDrawPointEvent(short objectType, double xAxisValue, double y1AxisValue, double y2AxisValue) {
			this.objectType = objectType;
			this.xAxisValue = xAxisValue;
			this.y1AxisValue = y1AxisValue;
			this.y2AxisValue = y2AxisValue;
		}

	}

	/// <summary>
	/// Wraps a single short percentage reported by the control.
	/// </summary>
	public class _DFlpGrfEvents_GraphPercentCompleteEvent {
		public short percent;

		public _DFlpGrfEvents_GraphPercentCompleteEvent(short percent) {
			this.percent = percent;
		}

	}

	public class _DFlpGrfEvents_TooltipOnObjectEvent {
		public short graphSource;
		public short objectType;
		public short objectNumber;
		public short objectRef;
		public string tooltipText;

		public _DFlpGrfEvents_TooltipOnObjectEvent(short graphSource, short objectType, short objectNumber,
			short objectRef, string tooltipText) {
			this.graphSource = graphSource;
			this.objectType = objectType;
			this.objectNumber = objectNumber;
			this.objectRef = objectRef;
			this.tooltipText = tooltipText;
		}

	}

	/// <summary>
	/// dataRow is an int while dataColumn is a short, matching the int row and column on the Data
	/// accessors only in part.
	/// </summary>
	public class _DFlpGrfEvents_TooltipOnDataEvent {
		public short graphSource;
		public short dataClass;
		public short dataColumn;
		public int dataRow;
		public string tooltipText;

		public _DFlpGrfEvents_TooltipOnDataEvent(short graphSource, short dataClass, short dataColumn, int dataRow,
			string tooltipText) {
			this.graphSource = graphSource;
			this.dataClass = dataClass;
			this.dataColumn = dataColumn;
			this.dataRow = dataRow;
			this.tooltipText = tooltipText;
		}

	}

	public class _DFlpGrfEvents_FoundDataEvent {
		public short dataSource;
		public short dataClass;
		public short dataColumn;
		public int dataRow;
		public short button;

		public _DFlpGrfEvents_FoundDataEvent(short dataSource, short dataClass, short dataColumn, int dataRow,
			short button) {
			this.dataSource = dataSource;
			this.dataClass = dataClass;
			this.dataColumn = dataColumn;
			this.dataRow = dataRow;
			this.button = button;
		}

	}

	public class _DFlpGrfEvents_FoundObjectEvent {
		public short objectSource;
		public short objectClass;
		public short objectNumber;
		public short objectRef;
		public short button;

		public _DFlpGrfEvents_FoundObjectEvent(short objectSource, short objectClass, short objectNumber,
			short objectRef, short button) {
			this.objectSource = objectSource;
			this.objectClass = objectClass;
			this.objectNumber = objectNumber;
			this.objectRef = objectRef;
			this.button = button;
		}

	}

	/// <summary>
	/// Holds the start and end scale values for the x, y1 and y2 axes next to the data cell they
	/// refer to.
	/// </summary>
	public class _DFlpGrfEvents_MouseMoveDataEvent {
		public short dataClass;
		public short dataColumn;
		public int dataRow;
		public double xScaleStart;
		public double y1ScaleStart;
		public double y2ScaleStart;
		public double xScaleEnd;
		public double y1ScaleEnd;
		public double y2ScaleEnd;

		public _DFlpGrfEvents_MouseMoveDataEvent(short dataClass, short dataColumn, int dataRow, double xScaleStart,
			double y1ScaleStart, double y2ScaleStart, double xScaleEnd, double y1ScaleEnd, double y2ScaleEnd) {
			this.dataClass = dataClass;
			this.dataColumn = dataColumn;
			this.dataRow = dataRow;
			this.xScaleStart = xScaleStart;
			this.y1ScaleStart = y1ScaleStart;
			this.y2ScaleStart = y2ScaleStart;
			this.xScaleEnd = xScaleEnd;
			this.y1ScaleEnd = y1ScaleEnd;
			this.y2ScaleEnd = y2ScaleEnd;
		}

	}

	/// <summary>
	/// Fields such as effect are public and writable, so handlers can report back through this
	/// object.
	/// </summary>
	public class _DFlpGrfEvents_OLEDragDropEvent {
		public object data;
		public int effect;
		public short button;
		public short shift;
		public int x;
		public int y;
		/// <summary>
		/// The @ prefix lets the C# keyword class serve as a field name; it still refers to the
		/// field named class.
		/// </summary>
		public short @class;
		public int row_or_Number;
		public short column_or_Axis;

		public _DFlpGrfEvents_OLEDragDropEvent(object data, int effect, short button, short shift, int x, int y, short @class,
			int row_or_Number, short column_or_Axis) {
			this.data = data;
			this.effect = effect;
			this.button = button;
			this.shift = shift;
			this.x = x;
			this.y = y;
			this.@class = @class;
			this.row_or_Number = row_or_Number;
			this.column_or_Axis = column_or_Axis;
		}

	}

	/// <summary>
	/// state is the only field that sets this class apart from the fields the drag-drop event
	/// shares with it.
	/// </summary>
	public class _DFlpGrfEvents_OLEDragOverEvent {
		public object data;
		public int effect;
		public short button;
		public short shift;
		public int x;
		public int y;
		public short state;

		public _DFlpGrfEvents_OLEDragOverEvent(object data, int effect, short button, short shift, int x, int y, short state) {
			this.data = data;
			this.effect = effect;
			this.button = button;
			this.shift = shift;
			this.x = x;
			this.y = y;
			this.state = state;
		}

	}

	#endregion Event Type Classes
}
