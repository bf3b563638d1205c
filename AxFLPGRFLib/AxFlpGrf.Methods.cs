/*
 * Each public method forwards one call to the chart control's interface through the ocx reference,
 * which is null until the control exists. Every method first checks ocx for null and, if it is,
 * throws InvalidActiveXStateException with its own name and MethodInvoke. Otherwise it passes its
 * arguments to the control's member of the same name and returns that result; get_ColorTable is
 * the exception and converts an OLE colour to Color. Five overloads that leave out trailing
 * optional arguments go through typeof(_DFlpGrf).InvokeMember with Missing.Value padding instead
 * of a direct call. Every member is virtual, so a derived class can replace any one of them.
 */
namespace AxFLPGRFLib
{
    using FLPGRFLib;
    using System.Drawing;
    using System.Drawing.Design;
    using System.Reflection;
    using System.Windows.Forms;
    using System.Windows.Forms.Design;

    public partial class AxFlpGrf : AxHost
    {
        public virtual void AboutBox()
        {
            // Every wrapper first checks that the control has been created. Before that point ocx
            // is null, and calling through it would fail with a NullReferenceException. The
            // InvalidActiveXStateException raised instead names the member and the kind of call.
            if (this.ocx == null)
            {
                // The string passed must match the member name so the error identifies which call
                // was made too early.
                throw new AxHost.InvalidActiveXStateException("AboutBox", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.AboutBox();
        }

        /// <summary>
        /// formatString is forwarded unchanged. This method neither checks nor parses it, so an
        /// empty or null string is passed on as given.
        /// </summary>
        public virtual void AxisDateFormat(string formatString)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("AxisDateFormat", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.AxisDateFormat(formatString);
        }

        /// <summary>
        /// There are no arguments and no result, so the only failure this method raises by itself
        /// is the guard's InvalidActiveXStateException; any other error comes from the control.
        /// </summary>
        public virtual void AxisShadeRangeRemove()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("AxisShadeRangeRemove", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.AxisShadeRangeRemove();
        }

        public virtual void BackPictureClear()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("BackPictureClear", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.BackPictureClear();
        }

        /// <summary>
        /// The argument is a raw RGB value passed straight through to the control. No conversion
        /// from System.Drawing.Color is done here.
        /// </summary>
        public virtual short ColorTableIndexFromRGB(uint rGBColor)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ColorTableIndexFromRGB", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The short index returned has the same type as the index taken by get_ColorTable and
            // set_ColorTable, so it can be handed to them without a cast.
            return this.ocx.ColorTableIndexFromRGB(rGBColor);
        }

        /// <summary>
        /// The int count comes straight from the control and is not cached, so two calls can give
        /// different values if the data changes between them.
        /// </summary>
        public virtual int ColumnCount()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ColumnCount", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ColumnCount();
        }

        /// <summary>
        /// ColumnMax and ColumnMin are separate guarded calls. A caller wanting both makes two
        /// calls into the control, and each can throw on its own.
        /// </summary>
        public virtual double ColumnMax()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ColumnMax", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ColumnMax();
        }

        public virtual double ColumnMin()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ColumnMin", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ColumnMin();
        }

        /// <summary>
        /// degree is passed without a range check, and the double coefficient is returned exactly
        /// as the control gives it.
        /// </summary>
        public virtual double ColumnRegressCoeff(short degree)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ColumnRegressCoeff", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ColumnRegressCoeff(degree);
        }

        /// <summary>
        /// The matrix is handed to the control as an untyped object. Its shape and element type are
        /// checked only by the control.
        /// </summary>
        public virtual void DataStoreHuge(object dataMatrix)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("DataStoreHuge", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DataStoreHuge(dataMatrix);
        }

        /// <summary>
        /// This is a separate method from set_DataValue, though it takes the same arguments. Both
        /// forward the value untouched.
        /// </summary>
        public virtual void DataValueMethod(int row, int column, object newValue)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("DataValueMethod", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DataValueMethod(row, column, newValue);
        }

        /// <summary>
        /// The bool result is whatever the control reports for nFont; no lookup of nFont happens on
        /// this side.
        /// </summary>
        public virtual bool FontClose(short nFont)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("FontClose", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.FontClose(nFont);
        }

        /// <summary>
        /// nFont is a short, the type FontNumber returns, so that result can be passed here without
        /// a cast.
        /// </summary>
        public virtual void FontFace(short nFont, string face)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("FontFace", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.FontFace(nFont, face);
        }

        public virtual short FontNumber()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("FontNumber", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.FontNumber();
        }

        /// <summary>
        /// The indexed property accessors are exposed as get_ and set_ methods that take the row
        /// and column as arguments.
        /// </summary>
        public virtual short get_DataStyle(int row, int column)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("get_DataStyle", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_DataStyle(row, column);
        }

        /// <summary>
        /// The value comes back boxed as object. Callers must cast or convert it, and an unboxing
        /// cast to the wrong type throws InvalidCastException.
        /// </summary>
        public virtual object get_DataValue(int row, int column)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("get_DataValue", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_DataValue(row, column);
        }

        /// <summary>
        /// This returns object like get_DataValue, not string, so a caller that wants text must
        /// still cast or convert the result.
        /// </summary>
        public virtual object get_DataValueAsStr(int row, int column)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("get_DataValueAsStr", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_DataValueAsStr(row, column);
        }

        /// <summary>
        /// Unlike the two getters above, the result is typed string. set_DataValueLabel takes the
        /// same row and column arguments plus a string.
        /// </summary>
        public virtual string get_DataValueLabel(int row, int column)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("get_DataValueLabel", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_DataValueLabel(row, column);
        }

        public virtual Color get_ColorTable(short index)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("get_ColorTable", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The control returns an OLE colour value. It is converted to a System.Drawing.Color
            // here so callers never handle the raw value. The setter, set_ColorTable, still takes
            // the raw uint, so the two directions are not symmetric.
            return AxHost.GetColorFromOleColor(this.ocx.get_ColorTable(index));
        }

        /// <summary>
        /// The checksum string is produced by the control; this method adds nothing to it and keeps
        /// no copy.
        /// </summary>
        public virtual string GetGraphChecksum()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("GetGraphChecksum", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetGraphChecksum();
        }

        /// <summary>
        /// The enum value is returned as the control's own flpLinePattern, with no mapping to any
        /// System.Drawing type.
        /// </summary>
        public virtual FLPGRFLib.flpLinePattern get_DataPattern(int row, int column)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("get_DataPattern", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_DataPattern(row, column);
        }

        public virtual short GraphCount()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("GraphCount", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GraphCount();
        }

        /// <summary>
        /// graphNumber has the same short type as the GraphCount result, so counts and graph
        /// numbers combine without casts. Which numbers are accepted is decided by the control.
        /// </summary>
        public virtual short GraphData(short graphNumber)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("GraphData", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GraphData(graphNumber);
        }

        /// <summary>
        /// Each of the four GraphFrame side queries returns a short from its own guarded call.
        /// Reading a full rectangle takes four calls, and none of the results is cached here.
        /// </summary>
        public virtual short GraphFrameBottom()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("GraphFrameBottom", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GraphFrameBottom();
        }

        /// <summary>
        /// alignmentBits is forwarded unchanged, so any combination of bits reaches the control,
        /// which alone decides how they are read.
        /// </summary>
        public virtual void GraphFrameAlign(short alignmentBits)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("GraphFrameAlign", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.GraphFrameAlign(alignmentBits);
        }

        public virtual short GraphFrameLeft()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("GraphFrameLeft", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GraphFrameLeft();
        }

        public virtual short GraphFrameRight()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("GraphFrameRight", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GraphFrameRight();
        }

        public virtual short GraphFrameTop()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("GraphFrameTop", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GraphFrameTop();
        }

        public virtual void GraphPreCalc()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("GraphPreCalc", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.GraphPreCalc();
        }

        public virtual void GraphSendToBack()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("GraphSendToBack", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.GraphSendToBack();
        }

        public virtual void GraphSendToFront()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("GraphSendToFront", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.GraphSendToFront();
        }

        public virtual bool ImageToPNG(string fileName, short width, short height, bool interlaced)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ImageToPNG", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The fifth slot stands for the dPI argument of the full overload; removing it would
            // change the argument count the control receives.
            object[] args = new object[] { fileName, width, height, interlaced, Missing.Value };
            // The call goes through late binding so that Missing.Value reaches the control as an
            // omitted optional argument, letting it apply its own default for the DPI. The array
            // must keep the five-argument order of the full overload below.
            return (bool)typeof(_DFlpGrf).InvokeMember("ImageToPNG", BindingFlags.InvokeMethod, null, this.ocx, args);
        }

        /// <summary>
        /// The dPI argument is passed as-is. Callers who want the control's default should use the
        /// four-argument overload instead.
        /// </summary>
        public virtual bool ImageToPNG(string fileName, short width, short height, bool interlaced, object dPI)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ImageToPNG", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // This is an early-bound call through the interface, so no argument array is built and
            // no cast of the result is needed.
            return this.ocx.ImageToPNG(fileName, width, height, interlaced, dPI);
        }

        public virtual bool ImageToTransGif(string fileName, short width, short height, short transparentIndex)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ImageToTransGif", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The two trailing Missing.Value entries line up with dPI and createPalette in the
            // overload below, so the order must match it.
            object[] args = new object[] { fileName, width, height, transparentIndex, Missing.Value, Missing.Value };
            // Late binding is used so that both Missing.Value entries arrive as omitted optional
            // arguments. The control then picks its own dPI and createPalette defaults.
            return (bool)typeof(_DFlpGrf).InvokeMember("ImageToTransGif", BindingFlags.InvokeMethod, null, this.ocx, args);
        }

        public virtual bool ImageToTransGif(string fileName, short width, short height, short transparentIndex, object dPI, object createPalette)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ImageToTransGif", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // All six arguments, both optional objects included, are forwarded in declaration
            // order, and the caller's values are used as given.
            return this.ocx.ImageToTransGif(fileName, width, height, transparentIndex, dPI, createPalette);
        }

        /// <summary>
        /// axis is typed by flpAxisNumber, but title, min, max, inc and skip are objects. The
        /// compiler accepts any value for them, and only the control can reject one.
        /// </summary>
        public virtual void InitializeAxis(FLPGRFLib.flpAxisNumber axis, object title, object min, object max, object inc, object skip)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("InitializeAxis", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.InitializeAxis(axis, title, min, max, inc, skip);
        }

        public virtual short MetafileToClipboard()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("MetafileToClipboard", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.MetafileToClipboard();
        }

        /// <summary>
        /// Both metafile calls return the control's short result unchanged. No file or clipboard
        /// access happens on the managed side.
        /// </summary>
        public virtual short MetafileToDisk(string fileName)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("MetafileToDisk", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.MetafileToDisk(fileName);
        }

        /// <summary>
        /// angleStart and angleEnd are float while the centre and radii are double. Each is
        /// forwarded with its own type, and the int result is returned unchanged.
        /// </summary>
        public virtual int ObjectArcAdd(FLPGRFLib.flpObjectArcType type, double centerX, double centerY, double radiusHorz, double radiusVert, float angleStart, float angleEnd)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ObjectArcAdd", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ObjectArcAdd(type, centerX, centerY, radiusHorz, radiusVert, angleStart, angleEnd);
        }

        public virtual void ObjectHotArrowhead(FLPGRFLib.flpArrowheadType type, short size)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ObjectHotArrowhead", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.ObjectHotArrowhead(type, size);
        }

        /// <summary>
        /// The int result is returned without being inspected, and nothing about the deleted object
        /// is kept on this side.
        /// </summary>
        public virtual int ObjectHotDelete()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ObjectHotDelete", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ObjectHotDelete();
        }

        /// <summary>
        /// x1 and y1 are passed as given. No conversion between scale, absolute or twip units
        /// happens here; the Scale methods further down are the ones that ask the control to
        /// convert.
        /// </summary>
        public virtual void ObjectHotMove(double x1, double y1)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ObjectHotMove", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.ObjectHotMove(x1, y1);
        }

        /// <summary>
        /// ObjectHotInfo and ObjectInfo both return an untyped object whose contents are set by the
        /// control, so the caller must cast it.
        /// </summary>
        public virtual object ObjectHotInfo()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ObjectHotInfo", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ObjectHotInfo();
        }

        public virtual int ObjectHotSelect(int objectNumber)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ObjectHotSelect", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ObjectHotSelect(objectNumber);
        }

        public virtual void ObjectHotSendToBack()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ObjectHotSendToBack", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.ObjectHotSendToBack();
        }

        public virtual void ObjectHotSendToFront()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ObjectHotSendToFront", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.ObjectHotSendToFront();
        }

        public virtual void ObjectHotSize(short iHandle, double x, double y)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ObjectHotSize", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.ObjectHotSize(iHandle, x, y);
        }

        /// <summary>
        /// The bool result is passed back as given, and text is not checked for null or length
        /// here.
        /// </summary>
        public virtual bool ObjectHotTextMod(string text)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ObjectHotTextMod", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ObjectHotTextMod(text);
        }

        /// <summary>
        /// objectNumber is a short here but an int in ObjectHotSelect. An int needs a cast to reach
        /// this method, and an unchecked cast of 40000 gives -25536.
        /// </summary>
        public virtual object ObjectInfo(short objectNumber)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ObjectInfo", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ObjectInfo(objectNumber);
        }

        /// <summary>
        /// Both offsets are short, so each must lie in -32768..32767 before it can be passed at
        /// all.
        /// </summary>
        public virtual void ObjectHotPictureOffset(short offsetHorz, short offsetVert)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ObjectHotPictureOffset", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.ObjectHotPictureOffset(offsetHorz, offsetVert);
        }

        /// <summary>
        /// All nine arguments are forwarded by position. Swapping x1/y1 with x2/y2 or offsetX with
        /// offsetY still compiles because the types match, and only the control sees the
        /// difference.
        /// </summary>
        public virtual int ObjectPictAdd(string fileName, double x1, double y1, double x2, double y2, short offsetX, short offsetY, FLPGRFLib.flpBackPictureStyle style, FLPGRFLib.flpGraphAreaFrameStyle border)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ObjectPictAdd", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ObjectPictAdd(fileName, x1, y1, x2, y2, offsetX, offsetY, style, border);
        }

        /// <summary>
        /// Both parameters use the same enum type, so passing them in swapped order compiles;
        /// xScale must come first.
        /// </summary>
        public virtual void ObjectScaleType(FLPGRFLib.flpObjectScaleType xScale, FLPGRFLib.flpObjectScaleType yScale)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ObjectScaleType", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.ObjectScaleType(xScale, yScale);
        }

        /// <summary>
        /// left, top, right and bottom share the double type and are forwarded in that order, and
        /// format is a short passed unchanged.
        /// </summary>
        public virtual int ObjectTextAddRect(double left, double top, double right, double bottom, string text, short format)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ObjectTextAddRect", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ObjectTextAddRect(left, top, right, bottom, text, format);
        }

        /// <summary>
        /// label is forwarded as given. This method neither raises nor touches the PassLabel event
        /// declared on the class.
        /// </summary>
        public virtual void PassLabelBack(string label)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("PassLabelBack", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.PassLabelBack(label);
        }

        /// <summary>
        /// Both Print queries return object, so the caller must check the actual type of the result
        /// before using it.
        /// </summary>
        public virtual object PrintGetValidDPIArray()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("PrintGetValidDPIArray", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.PrintGetValidDPIArray();
        }

        public virtual object PrintGetValidPrinters()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("PrintGetValidPrinters", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.PrintGetValidPrinters();
        }

        /// <summary>
        /// PrintMultiInit, PrintMultiPage and PrintMultiEnd are independent calls here. This class
        /// keeps no state between them, so any order they require is enforced only by the control.
        /// </summary>
        public virtual short PrintMultiEnd()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("PrintMultiEnd", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.PrintMultiEnd();
        }

        public virtual short PrintMultiInit(short type)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("PrintMultiInit", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.PrintMultiInit(type);
        }

        public virtual short PrintMultiPage()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("PrintMultiPage", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.PrintMultiPage();
        }

        /// <summary>
        /// RTAddPoint and RTReset take the same x and y pair. Neither buffers points on the managed
        /// side, so each point costs one call into the control.
        /// </summary>
        public virtual void RTAddPoint(double x, double y)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("RTAddPoint", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.RTAddPoint(x, y);
        }

        public virtual void RTReset(double x, double y)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("RTReset", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.RTReset(x, y);
        }

        /// <summary>
        /// The bool result is passed back untouched, and fileName is not checked for existence or
        /// validity here.
        /// </summary>
        public virtual bool SaveGraph(string fileName)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("SaveGraph", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.SaveGraph(fileName);
        }

        /// <summary>
        /// fileExt is forwarded as given. This method returns nothing, so no dialog result reaches
        /// the caller through it.
        /// </summary>
        public virtual void SaveGraphDialog(string fileExt)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("SaveGraphDialog", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SaveGraphDialog(fileExt);
        }

        public virtual void SavePersistData()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("SavePersistData", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SavePersistData();
        }

        /// <summary>
        /// ScaleToAbs returns an int and ScaleFromAbs takes one. Because that int cannot carry a
        /// fraction, a value sent through both need not come back equal to where it started.
        /// </summary>
        public virtual double ScaleFromAbs(int abs, FLPGRFLib.flpAxisNumber axis)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ScaleFromAbs", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ScaleFromAbs(abs, axis);
        }

        /// <summary>
        /// The twip conversions follow the same shape: ScaleToTwips gives an int of twips,
        /// ScaleFromTwips takes one back, and axis chooses which axis scale applies.
        /// </summary>
        public virtual double ScaleFromTwips(int twips, FLPGRFLib.flpAxisNumber axis)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ScaleFromTwips", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ScaleFromTwips(twips, axis);
        }

        public virtual int ScaleToAbs(double value, FLPGRFLib.flpAxisNumber axis)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ScaleToAbs", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ScaleToAbs(value, axis);
        }

        public virtual int ScaleToTwips(double value, FLPGRFLib.flpAxisNumber axis)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ScaleToTwips", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ScaleToTwips(value, axis);
        }

        /// <summary>
        /// x and y are short here while the scale methods use int and double, so coordinates
        /// outside -32768..32767 cannot be passed without a wrapping cast.
        /// </summary>
        public virtual object SimulateClick(short x, short y)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("SimulateClick", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.SimulateClick(x, y);
        }

        /// <summary>
        /// The byte array is passed untyped. Its length and layout are checked by the control, not
        /// here.
        /// </summary>
        public virtual void SetBrushPattern(short nBrushNum, object aByteArray)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("SetBrushPattern", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SetBrushPattern(nBrushNum, aByteArray);
        }

        /// <summary>
        /// The four shorts are forwarded in order. They all share one type, so a swap between them
        /// compiles and only the control can notice it.
        /// </summary>
        public virtual void SetLinePattern(short patternNum, short pattern, short inkLength, short spaceLength)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("SetLinePattern", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SetLinePattern(patternNum, pattern, inkLength, spaceLength);
        }

        /// <summary>
        /// pdispData is typed object, so the compiler accepts any value, and the int result is
        /// returned unchanged.
        /// </summary>
        public virtual int StoreDataObject(object pdispData)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("StoreDataObject", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.StoreDataObject(pdispData);
        }

        public virtual object ImageToBinaryGif(short width, short height)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ImageToBinaryGif", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The trailing entries line up with dPI and createPalette in the overload below.
            object[] args = new object[] { width, height, Missing.Value, Missing.Value };
            // Late binding lets the two Missing.Value entries reach the control as omitted
            // optional arguments, so it uses its own defaults for them.
            return typeof(_DFlpGrf).InvokeMember("ImageToBinaryGif", BindingFlags.InvokeMethod, null, this.ocx, args);
        }

        public virtual object ImageToBinaryGif(short width, short height, object dPI, object createPalette)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ImageToBinaryGif", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // This is a direct call through the interface, with dPI and createPalette forwarded
            // exactly as the caller gave them.
            return this.ocx.ImageToBinaryGif(width, height, dPI, createPalette);
        }

        public virtual object ImageToBinaryPNG(short width, short height)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ImageToBinaryPNG", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The third slot matches the compression parameter of the overload below.
            object[] args = new object[] { width, height, Missing.Value };
            // Late binding lets Missing.Value arrive as an omitted compression argument, so the
            // control applies its default.
            return typeof(_DFlpGrf).InvokeMember("ImageToBinaryPNG", BindingFlags.InvokeMethod, null, this.ocx, args);
        }

        /// <summary>
        /// compression is typed object, so any value compiles here and only the control checks it.
        /// </summary>
        public virtual object ImageToBinaryPNG(short width, short height, object compression)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ImageToBinaryPNG", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ImageToBinaryPNG(width, height, compression);
        }

        public virtual object ImageToBinaryTransGif(short width, short height, short transparentIndex)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ImageToBinaryTransGif", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The trailing entries line up with dPI and createPalette in the overload below.
            object[] args = new object[] { width, height, transparentIndex, Missing.Value, Missing.Value };
            // Late binding lets both Missing.Value entries arrive as omitted optional arguments.
            return typeof(_DFlpGrf).InvokeMember("ImageToBinaryTransGif", BindingFlags.InvokeMethod, null, this.ocx, args);
        }

        public virtual object ImageToBinaryTransGif(short width, short height, short transparentIndex, object dPI, object createPalette)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ImageToBinaryTransGif", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ImageToBinaryTransGif(width, height, transparentIndex, dPI, createPalette);
        }

        /// <summary>
        /// The colour is passed through as a raw uint with no conversion. This differs from
        /// get_ColorTable, which returns a Color.
        /// </summary>
        public virtual void set_ColorTable(short index, uint param0)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("set_ColorTable", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // A Color read from get_ColorTable cannot be passed back directly. It must first
            // become the uint OLE form, for example via ColorTranslator.ToOle and a cast, which
            // turns Color.Red into 255.
            this.ocx.set_ColorTable(index, param0);
        }

        /// <summary>
        /// param0 is the value written and comes last, after row and column. It has the short type
        /// that get_DataStyle returns.
        /// </summary>
        public virtual void set_DataStyle(int row, int column, short param0)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("set_DataStyle", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_DataStyle(row, column, param0);
        }

        /// <summary>
        /// Setter for the same indexed value that get_DataValue reads. The value is passed as an
        /// untyped object and converted by the control.
        /// </summary>
        public virtual void set_DataValue(int row, int column, object param0)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("set_DataValue", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_DataValue(row, column, param0);
        }

        /// <summary>
        /// The string param0 is written for the given row and column, and get_DataValueLabel reads
        /// a string back for the same arguments.
        /// </summary>
        public virtual void set_DataValueLabel(int row, int column, string param0)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("set_DataValueLabel", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_DataValueLabel(row, column, param0);
        }
    }
}
