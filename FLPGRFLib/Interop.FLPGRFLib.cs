/*
 * Declares the managed dispatch view of a charting control. Its members set up axes, per-cell data
 * values and styles, legends, pie labels and fonts; add and edit drawn objects; and export the
 * graph as files, clipboard images, byte data or printed pages. A caller holds one
 * runtime-callable wrapper for the control and calls these members, and each call's arguments are
 * packed into VARIANTs and routed to the control by DispId. The interface keeps no state of its
 * own, so every value a getter returns is read from the control. The OLE_COLOR aliases used
 * throughout come from the stdole namespace imported here.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using stdole;

namespace FLPGRFLib
{
	/// <summary>
	/// Dispatch-only interface: every call goes through IDispatch::Invoke by DispId, so the DispId
	/// values, not the member order or names, must match the control's type library. Changing a
	/// DispId silently calls a different member or fails at run time.
	/// </summary>
	[ComImport, TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable), Guid("1937DC30-517A-11D1-9F5D-00C04FC32E79"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	public interface _DFlpGrf
	{
	    /// <summary>
	    /// PreserveSig with InternalCall marks a runtime-supplied COM stub. Members are not
	    /// implemented in managed code, and the body of any member here must stay empty.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(172)]
		void AxisLengthToExp(short Length);
	    /// <summary>
	    /// No axis is passed, so this call does not itself choose which axis gets the shaded band.
	    /// AxisShadeRangeRemove at DispId 230 takes no arguments, so it cannot name a single range
	    /// by its bounds.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(173)]
		void AxisShadeRange([In, ComAliasName("stdole.OLE_COLOR")] uint ShadeColor, double ShadeLower, double ShadeUpper);
	    /// <summary>
	    /// The picture is named by file path rather than passed as image data. XOffset and YOffset
	    /// are 16-bit, so each is limited to -32768 through 32767.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(174)]
		void BackPicture([In, MarshalAs(UnmanagedType.BStr)] string FileName, [In] flpBackPictureStyle Style, short XOffset, short YOffset);
	    /// <summary>
	    /// Takes the same XOffset and YOffset pair as the last two BackPicture arguments, without a
	    /// file name or style. BackPictureClear at DispId 231 takes no arguments at all.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(175)]
		void BackPictureOffset(short XOffset, short YOffset);
	    /// <summary>
	    /// A get_/set_ pair sharing one DispId is a single indexed COM property. The getter is
	    /// invoked as a property get and the setter as a property put, so both halves must keep the
	    /// same DispId and the same index parameters in the same order.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(260)]
		short get_DataStyle(int row, int Column);
	    /// <summary>
	    /// In the put half the new value p2 comes last, after row and Column. Dropping or swapping
	    /// an index would shift p2 into an index slot and change the addressed cell.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(260)]
		void set_DataStyle(int row, int Column, short p2);
	    /// <summary>
	    /// Per-cell color addressed by int row and Column, returned as the same OLE_COLOR uint the
	    /// axis, title and legend color properties use.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(259)]
		[return: ComAliasName("stdole.OLE_COLOR")]
		uint get_DataColor(int row, int Column);
	    /// <summary>
	    /// The new color is the last argument. A negative int cannot be passed as this uint without
	    /// an explicit cast, so any signed color value must be converted first.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(259)]
		void set_DataColor(int row, int Column, [In, ComAliasName("stdole.OLE_COLOR")] uint p2);
	    /// <summary>
	    /// Returns a VARIANT as object, so the caller must check the runtime type before casting.
	    /// DataValue under DispId 262 is a separate property from this text form.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(261)]
		object get_DataValueAsStr(int row, int Column);
	    /// <summary>
	    /// Unlike DataValueAsStr, which has no put half declared here, DispId 262 is both readable
	    /// and writable. The getter still returns object, so its boxed type must be checked before
	    /// a cast.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(262)]
		object get_DataValue(int row, int Column);
	    /// <summary>
	    /// The value is marshalled as a VARIANT (UnmanagedType.Struct), so any boxed primitive or
	    /// string may be passed. The control, not the marshaller, decides which types it accepts.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(262)]
		void set_DataValue(int row, int Column, [In, MarshalAs(UnmanagedType.Struct)] object p2);
	    /// <summary>
	    /// Returns a plain string rather than a VARIANT. With no MarshalAs on the return, a string
	    /// on a COM interface marshals as a BSTR, the same form the setter declares explicitly.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(263)]
		string get_DataValueLabel(int row, int Column);
	    /// <summary>
	    /// A null string crosses as a null BSTR. This declaration does not fix how the control
	    /// treats a null label compared with an empty one.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(263)]
		void set_DataValueLabel(int row, int Column, [In, MarshalAs(UnmanagedType.BStr)] string p2);
	    /// <summary>
	    /// The enum crosses as its underlying integer, so a value cast from an int outside the
	    /// defined flpLinePattern members still reaches the control unchanged.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(264)]
		flpLinePattern get_DataPattern(int row, int Column);
	    /// <summary>
	    /// Uses the same flpLinePattern type as the AxisGridPattern property at DispId 12, so a
	    /// pattern value read from one can be written to the other without conversion.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(264)]
		void set_DataPattern(int row, int Column, [In] flpLinePattern p2);
	    /// <summary>
	    /// DataLegend, DataSize and DataExplode are 16-bit per-cell settings. An int must be cast
	    /// explicitly, and in an unchecked context 40000 becomes -25536 (40000 - 65536).
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(265)]
		short get_DataLegend(int row, int Column);
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(265)]
		void set_DataLegend(int row, int Column, short p2);
	    /// <summary>
	    /// As with DataLegend, both halves share one DispId, here 266, and take row before Column.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(266)]
		short get_DataSize(int row, int Column);
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(266)]
		void set_DataSize(int row, int Column, short p2);
	    /// <summary>
	    /// Same row-then-Column shape and short value as DataSize. Only the DispId, 267, tells the
	    /// two properties apart at dispatch time.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(267)]
		short get_DataExplode(int row, int Column);
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(267)]
		void set_DataExplode(int row, int Column, short p2);
	    /// <summary>
	    /// GraphNumber is a 16-bit short, as in the COM signature. Passing a larger int needs an
	    /// explicit cast and can overflow unchecked.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(268)]
		bool get_GraphVisible(short GraphNumber);
	    /// <summary>
	    /// The bool travels as a VARIANT_BOOL, where true is -1 and false is 0. GraphNumber has the
	    /// same short type that GraphData takes.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(268)]
		void set_GraphVisible(short GraphNumber, bool p1);
	    /// <summary>
	    /// BackColor here is a short, not an OLE_COLOR uint like the BackColor property at DispId
	    /// -501. A uint color therefore cannot be passed without a narrowing cast, and that cast
	    /// drops its upper 16 bits.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(176)]
		void GraphAreaFrame([In] bool IsFrame, short BackColor, [In] flpGraphAreaFrameStyle FrameStyle);
	    /// <summary>
	    /// Reports a short status instead of a bool, as MetafileToClipboard at DispId 223 also
	    /// does. The meaning of each value comes from the control.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(177)]
		short ImageToClipboard();
	    /// <summary>
	    /// Optional VARIANT parameters arrive as Type.Missing when omitted. In COM this is
	    /// VT_ERROR/DISP_E_PARAMNOTFOUND, so the control applies its own default rather than
	    /// receiving zero.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(178)]
		bool ImageToFile([In, MarshalAs(UnmanagedType.BStr)] string FileName, short Width, short Height, [Optional, MarshalAs(UnmanagedType.Struct)] object Bits, [Optional, MarshalAs(UnmanagedType.Struct)] object DPI);
	    /// <summary>
	    /// Here DPI is the first optional VARIANT, while ImageToFile puts Bits before DPI. An
	    /// argument placed by the wrong signature's order lands in a different slot.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(179)]
		bool ImageToGif([In, MarshalAs(UnmanagedType.BStr)] string FileName, short Width, short Height, [Optional, MarshalAs(UnmanagedType.Struct)] object DPI, [Optional, MarshalAs(UnmanagedType.Struct)] object CreatePalette);
	    /// <summary>
	    /// Returns a bool, as SaveGraph at DispId 202 does, so a caller can test the result of a
	    /// load or save directly.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(180)]
		bool LoadGraph([In, MarshalAs(UnmanagedType.BStr)] string FileName);
	    /// <summary>
	    /// Returns nothing, so unlike LoadGraph the caller gets no success value from this call.
	    /// FileExt is passed as a BSTR.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(181)]
		void LoadGraphDialog([In, MarshalAs(UnmanagedType.BStr)] string FileExt);
	    /// <summary>
	    /// ObjectPen and ObjectHotPen at DispId 187 share one parameter list, so the same five
	    /// arguments fit either call. PenFg and PenBg are shorts, not OLE_COLOR uints.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(182)]
		void ObjectPen(short PenFg, short PenBg, [In] flpPenPattern PenStyle, short PenWidth, [In] flpMode PenMode);
	    /// <summary>
	    /// Mirrors ObjectHotBrush at DispId 185 argument for argument. BrushStyle and BrushMode are
	    /// enums that cross as their integer values.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(183)]
		void ObjectBrush(short BrushFg, short BrushBg, [In] flpBrushPattern BrushStyle, [In] flpMode BrushMode);
	    /// <summary>
	    /// FontHandle is a short, the same type FontNumber returns and FontFace and FontClose take
	    /// as nFont.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(184)]
		void ObjectFont(short FontHandle, [In] flpFontAlignment FontAlign, [In] flpJustification FontJustify, short FontOrient);
	    /// <summary>
	    /// Same arguments as ObjectBrush but a separate DispId, so the two are distinct members of
	    /// the control and setting one does not go through the other.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(185)]
		void ObjectHotBrush(short BrushFg, short BrushBg, [In] flpBrushPattern BrushStyle, [In] flpMode BrushMode);
	    /// <summary>
	    /// Pairs with ObjectFont in the same way: identical parameters under a separate DispId,
	    /// 186.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(186)]
		void ObjectHotFont(short FontHandle, [In] flpFontAlignment FontAlign, [In] flpJustification FontJustify, short FontOrient);
	    /// <summary>
	    /// Completes the Hot set beside ObjectHotBrush and ObjectHotFont, with the same parameter
	    /// list as ObjectPen.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(187)]
		void ObjectHotPen(short PenFg, short PenBg, [In] flpPenPattern PenStyle, short PenWidth, [In] flpMode PenMode);
	    /// <summary>
	    /// Takes a 16-bit button value and returns nothing, so any result must be read through
	    /// another member.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(188)]
		void ObjectFindButton(short button);
	    /// <summary>
	    /// Returns an int, as do all five object-adding methods here. ObjectHotSelect also takes an
	    /// int, while ObjectInfo takes a short.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(189)]
		int ObjectTextAdd(double x, double y, [In, MarshalAs(UnmanagedType.BStr)] string text);
	    /// <summary>
	    /// The shape kind comes from flpObjectRectType, and the corners are doubles, unlike the
	    /// short offsets that ObjectPictAdd takes.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(190)]
		int ObjectRectAdd([In] flpObjectRectType type, double x1, double y1, double x2, double y2);
	    /// <summary>
	    /// DispId 258 sits between 190 and 191 in the file, and only the id value matters to
	    /// dispatch. The start and end angles are float, so a double angle needs an explicit cast
	    /// and keeps only about seven significant digits.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(258)]
		int ObjectArcAdd([In] flpObjectArcType type, double centerX, double centerY, double radiusHorz, double radiusVert, float angleStart, float angleEnd);
	    /// <summary>
	    /// Reuses flpBackPictureStyle from BackPicture and flpGraphAreaFrameStyle from
	    /// GraphAreaFrame for its border. The box corners are doubles, while offsetX and offsetY
	    /// are shorts.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(191)]
		int ObjectPictAdd([In, MarshalAs(UnmanagedType.BStr)] string FileName, double x1, double y1, double x2, double y2, short offsetX, short offsetY, [In] flpBackPictureStyle Style, [In] flpGraphAreaFrameStyle border);
	    /// <summary>
	    /// No object number or handle is passed, so this call does not name the object it moves.
	    /// The same holds for ObjectHotDelete, ObjectHotTextMod and the two send-to calls.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(192)]
		void ObjectHotMove(double x1, double y1);
	    /// <summary>
	    /// Returns an int count or status, where ObjectHotTextMod returns a bool, so results from
	    /// the Hot calls are not checked in one uniform way.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(193)]
		int ObjectHotDelete();
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(194)]
		bool ObjectHotTextMod([In, MarshalAs(UnmanagedType.BStr)] string text);
	    /// <summary>
	    /// X and Y each take their own flpObjectScaleType, so the two directions can be set
	    /// independently in one call.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(195)]
		void ObjectScaleType([In] flpObjectScaleType xScale, [In] flpObjectScaleType yScale);
	    /// <summary>
	    /// Takes and returns an int, which matches the int results of the object-adding methods
	    /// with no narrowing.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(196)]
		int ObjectHotSelect(int ObjectNumber);
	    /// <summary>
	    /// iHandle is a short, a different type from the int object numbers above. x and y are
	    /// doubles.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(197)]
		void ObjectHotSize(short iHandle, double x, double y);
	    /// <summary>
	    /// format is a 16-bit value passed through unchanged. The text goes as a BSTR and the four
	    /// edges as doubles.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(198)]
		int ObjectTextAddRect(double left, double top, double right, double bottom, [In, MarshalAs(UnmanagedType.BStr)] string text, short format);
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(199)]
		void PassLabelBack([In, MarshalAs(UnmanagedType.BStr)] string Label);
	    /// <summary>
	    /// Hidden in the type library (FHidden) but still callable through dispatch. Hiding only
	    /// affects browsers, not binding.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(200), TypeLibFunc(TypeLibFuncFlags.FHidden)]
		void RTAddPoint(double x, double y);
	    /// <summary>
	    /// Takes an x, y double pair like RTAddPoint and is hidden in the type library in the same
	    /// way.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(201), TypeLibFunc(TypeLibFuncFlags.FHidden)]
		void RTReset(double x, double y);
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(202)]
		bool SaveGraph([In, MarshalAs(UnmanagedType.BStr)] string FileName);
	    /// <summary>
	    /// Mirrors LoadGraphDialog: it takes only an extension and returns nothing, unlike the bool
	    /// result of SaveGraph.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(203)]
		void SaveGraphDialog([In, MarshalAs(UnmanagedType.BStr)] string FileExt);
	    /// <summary>
	    /// Abs, Twips and scale conversions are paired: ScaleToAbs/ScaleFromAbs and
	    /// ScaleToTwips/ScaleFromTwips use the same axis. A twip is 1/1440 inch, so 1440 twips
	    /// converts to one inch of screen or print space before the axis scaling is applied.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(204)]
		double ScaleFromAbs(int Abs, [In] flpAxisNumber Axis);
	    /// <summary>
	    /// Inverse of ScaleToTwips at DispId 218. Because the twip side is an int, a round trip
	    /// drops fractions: a value the control maps to 1440.6 twips comes back from the int it
	    /// returned, not from 1440.6.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(205)]
		double ScaleFromTwips(int Twips, [In] flpAxisNumber Axis);
	    /// <summary>
	    /// All four arguments are 16-bit, so InkLength and SpaceLength are each capped at 32767.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(206)]
		void SetLinePattern(short PatternNum, short Pattern, short InkLength, short SpaceLength);
	    /// <summary>
	    /// Returns a short font number that can be passed as nFont to FontFace and FontClose, since
	    /// the types match.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(207)]
		short FontNumber();
	    /// <summary>
	    /// Returns a bool, so a close the control rejects can be detected, whereas FontFace returns
	    /// nothing.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(208)]
		bool FontClose(short nFont);
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(209)]
		void FontFace(short nFont, [In, MarshalAs(UnmanagedType.BStr)] string Face);
	    /// <summary>
	    /// Takes no arguments and returns nothing, so unlike SaveGraph this call gives no success
	    /// value.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(210)]
		void SavePersistData();
	    /// <summary>
	    /// Passes the format text as a BSTR with no axis argument, so the call itself does not pick
	    /// an axis.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(211)]
		void AxisDateFormat([In, MarshalAs(UnmanagedType.BStr)] string FormatString);
	    /// <summary>
	    /// AlignmentBits is a 16-bit value, so only bits 0 through 15 can be set.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(212)]
		void GraphFrameAlign(short AlignmentBits);
	    /// <summary>
	    /// TransparentIndex is a required short placed before the optional DPI and CreatePalette,
	    /// so it cannot be omitted the way they can.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(213)]
		bool ImageToTransGif([In, MarshalAs(UnmanagedType.BStr)] string FileName, short Width, short Height, short TransparentIndex, [Optional, MarshalAs(UnmanagedType.Struct)] object DPI, [Optional, MarshalAs(UnmanagedType.Struct)] object CreatePalette);
	    /// <summary>
	    /// OLE_COLOR is carried as uint. A plain RGB value has the layout 0x00BBGGRR, so pure red
	    /// is 0x000000FF, not 0xFF0000 as in .NET Color.ToArgb order.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(269)]
		[return: ComAliasName("stdole.OLE_COLOR")]
		uint get_ColorTable(short index);
	    /// <summary>
	    /// Shares DispId 269 with the getter. The short index comes first and the new OLE_COLOR p1
	    /// last.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(269)]
		void set_ColorTable(short index, [In, ComAliasName("stdole.OLE_COLOR")] uint p1);
	    /// <summary>
	    /// Maps an OLE_COLOR to a short, the same index type that get_ColorTable and set_ColorTable
	    /// take.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(214)]
		short ColorTableIndexFromRGB([In, ComAliasName("stdole.OLE_COLOR")] uint RGBColor);
	    /// <summary>
	    /// Takes and returns a short. GraphNumber has the same type the GraphVisible pair uses.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(215)]
		short GraphData(short GraphNumber);
	    /// <summary>
	    /// Returns a short, so a count above 32767 cannot be represented here.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(216)]
		short GraphCount();
	    /// <summary>
	    /// Converts a double axis value to an int, so any fraction is lost on the way out.
	    /// ScaleFromAbs takes that int back to a double.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(217)]
		int ScaleToAbs(double Value, [In] flpAxisNumber Axis);
	    /// <summary>
	    /// Returns an int, so a value the control maps to a fractional twip is reported as a whole
	    /// number.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(218)]
		int ScaleToTwips(double Value, [In] flpAxisNumber Axis);
	    /// <summary>
	    /// The three PrintMulti calls form a sequence: Init once, Page for each page, then End.
	    /// Each returns a short status from the control.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(219)]
		short PrintMultiInit(short type);
	    /// <summary>
	    /// Takes no arguments, so the call carries no page data or page number.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(220)]
		short PrintMultiPage();
	    /// <summary>
	    /// Returns a short status like PrintMultiInit and PrintMultiPage, so each step of the
	    /// sequence can be checked.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(221)]
		short PrintMultiEnd();
	    /// <summary>
	    /// Same row, Column and VARIANT shape as set_DataValue, but with its own DispId, 222, and
	    /// invoked as a method call rather than a property put.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(222)]
		void DataValueMethod(int row, int Column, [In, MarshalAs(UnmanagedType.Struct)] object newValue);
	    /// <summary>
	    /// Returns a short status, as ImageToClipboard does.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(223)]
		short MetafileToClipboard();
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(224)]
		void GraphPreCalc();
	    /// <summary>
	    /// The argument is marshalled as IDispatch, so only COM-visible objects can be passed. A
	    /// plain managed object is wrapped through a COM-callable wrapper.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(225)]
		int StoreDataObject([In, MarshalAs(UnmanagedType.IDispatch)] object pdispData);
	    /// <summary>
	    /// Like ObjectHotSendToFront, it takes no object argument. GraphSendToBack and
	    /// GraphSendToFront at DispIds 257 and 256 are separate members.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(226)]
		void ObjectHotSendToBack();
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(227)]
		void ObjectHotSendToFront();
	    /// <summary>
	    /// The arrowhead kind comes from flpArrowheadType, and Size is a 16-bit value.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(228)]
		void ObjectHotArrowhead([In] flpArrowheadType type, short Size);
	    /// <summary>
	    /// Degree is a short and the coefficient is returned as a double.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(229)]
		double ColumnRegressCoeff(short Degree);
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(230)]
		void AxisShadeRangeRemove();
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(231)]
		void BackPictureClear();
	    /// <summary>
	    /// Both offsets are shorts, like those of BackPictureOffset, so each stays within -32768
	    /// through 32767.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(232)]
		void ObjectHotPictureOffset(short OffsetHorz, short OffsetVert);
	    /// <summary>
	    /// The byte array travels inside a VARIANT as a SAFEARRAY. Passing a byte[] gives
	    /// VT_ARRAY|VT_UI1.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(233)]
		void SetBrushPattern(short nBrushNum, [In, MarshalAs(UnmanagedType.Struct)] object aByteArray);
	    /// <summary>
	    /// ColumnMax, ColumnMin and ColumnCount take no column argument, so these calls do not
	    /// themselves select which column is read.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(234)]
		double ColumnMax();
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(235)]
		double ColumnMin();
	    /// <summary>
	    /// Returns an int count, while the Column property at DispId 33 is a short, so a count
	    /// above 32767 cannot be written back there without a narrowing cast.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(236)]
		int ColumnCount();
	    /// <summary>
	    /// The four GraphFrame edge getters each return a short and take no arguments.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(237)]
		short GraphFrameTop();
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(238)]
		short GraphFrameRight();
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(239)]
		short GraphFrameLeft();
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(240)]
		short GraphFrameBottom();
	    /// <summary>
	    /// Interlaced is a required bool before the single optional DPI. There is no CreatePalette
	    /// argument, unlike the GIF exports.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(241)]
		bool ImageToPNG([In, MarshalAs(UnmanagedType.BStr)] string FileName, short Width, short Height, bool Interlaced, [Optional, MarshalAs(UnmanagedType.Struct)] object DPI);
	    /// <summary>
	    /// Returns a VARIANT that is expected to hold an array. Callers must check it before
	    /// casting, since an empty or non-array result is not ruled out here.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(242)]
		object PrintGetValidDPIArray();
	    /// <summary>
	    /// Returns a short status, while the file exports ImageToFile, ImageToGif, ImageToTransGif
	    /// and ImageToPNG return bool.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(243)]
		short MetafileToDisk([In, MarshalAs(UnmanagedType.BStr)] string FileName);
	    /// <summary>
	    /// Returns a VARIANT, so its runtime type must be checked before it is cast to a string
	    /// array or anything else.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(244)]
		object PrintGetValidPrinters();
	    /// <summary>
	    /// Hidden in the type library and takes 16-bit x and y. It returns a VARIANT whose type
	    /// must be checked before use.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(245), TypeLibFunc(TypeLibFuncFlags.FHidden)]
		object SimulateClick(short x, short y);
	    /// <summary>
	    /// Binary image methods return the encoded image in a VARIANT rather than writing a file.
	    /// For byte data this is typically a byte[] after marshalling.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(246), TypeLibFunc(TypeLibFuncFlags.FHidden)]
		object ImageToBinaryTransGif(short Width, short Height, short TransparentIndex, [Optional, MarshalAs(UnmanagedType.Struct)] object DPI, [Optional, MarshalAs(UnmanagedType.Struct)] object CreatePalette);
	    /// <summary>
	    /// Same optional DPI and CreatePalette order as ImageToGif, but with no file name, so the
	    /// result comes back in the returned VARIANT.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(247), TypeLibFunc(TypeLibFuncFlags.FHidden)]
		object ImageToBinaryGif(short Width, short Height, [Optional, MarshalAs(UnmanagedType.Struct)] object DPI, [Optional, MarshalAs(UnmanagedType.Struct)] object CreatePalette);
	    /// <summary>
	    /// DispId 250 follows 247 and 248 in id order, not file order. Only compression is
	    /// optional.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(250), TypeLibFunc(TypeLibFuncFlags.FHidden)]
		object ImageToBinaryPNG(short Width, short Height, [Optional, MarshalAs(UnmanagedType.Struct)] object compression);
	    /// <summary>
	    /// Takes no arguments and returns a VARIANT, so the shape of the result must be checked
	    /// before use.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(248)]
		object ObjectHotInfo();
	    /// <summary>
	    /// ObjectNumber is a short, while ObjectHotSelect and the adding methods use int. An int
	    /// above 32767 needs an explicit cast that wraps unchecked, so 40000 would become -25536.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(249)]
		object ObjectInfo(short ObjectNumber);
	    /// <summary>
	    /// The matrix travels as a VARIANT. A double[,] marshals as a two-dimensional SAFEARRAY of
	    /// VT_R8, so the array's rank and element type reach the control intact.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(251)]
		void DataStoreHuge([In, MarshalAs(UnmanagedType.Struct)] object DataMatrix);
	    /// <summary>
	    /// Both arguments are enums that cross as integers. The legend frame style reuses
	    /// flpGraphAreaFrameStyle.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(252)]
		void InitializeLegend([In] flpLegendLocation Location, [In] flpGraphAreaFrameStyle Style);
	    /// <summary>
	    /// InitializeGraph takes a short series count and optional VARIANT title and subtitle.
	    /// Omitted titles are passed as missing, not as empty strings.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(253)]
		void InitializeGraph(short SeriesCount, [In] flpColumnTypeEx SeriesType, [Optional, MarshalAs(UnmanagedType.Struct)] object GraphTitle, [Optional, MarshalAs(UnmanagedType.Struct)] object GraphSubtitle);
	    /// <summary>
	    /// Every argument after Axis is an optional VARIANT, so Min, Max, Inc and Skip can each be
	    /// left to the control independently.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(254)]
		void InitializeAxis([In] flpAxisNumber Axis, [Optional, MarshalAs(UnmanagedType.Struct)] object Title, [Optional, MarshalAs(UnmanagedType.Struct)] object Min, [Optional, MarshalAs(UnmanagedType.Struct)] object Max, [Optional, MarshalAs(UnmanagedType.Struct)] object Inc, [Optional, MarshalAs(UnmanagedType.Struct)] object Skip);
	    /// <summary>
	    /// Hidden in the type library. It returns a plain string, marshalled as a BSTR by default.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(255), TypeLibFunc(TypeLibFuncFlags.FHidden)]
		string GetGraphChecksum();
	    /// <summary>
	    /// Acts on the graph, not on an object, and is distinct from ObjectHotSendToFront at DispId
	    /// 220.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(256)]
		void GraphSendToFront();
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(257)]
		void GraphSendToBack();
	    /// <summary>
	    /// DispId -552 is the standard DISPID_ABOUTBOX that OLE controls use to show their About
	    /// dialog.
	    /// </summary>
	    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(-552)]
		void AboutBox();
	    /// <summary>
	    /// DispId -501 is the standard DISPID_BACKCOLOR stock property. Unparameterized properties
	    /// are declared as C# properties, while indexed ones such as DataColor must be get_/set_
	    /// method pairs, because a C# interface property cannot take parameters.
	    /// </summary>
	    [DispId(-501), ComAliasName("stdole.OLE_COLOR")]
		uint BackColor { [return: ComAliasName("stdole.OLE_COLOR")] [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] get; [param: In, ComAliasName("stdole.OLE_COLOR")] [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] set; }
	    /// <summary>
	    /// A single DispId covers both accessors. Reading goes as a property get and assigning as a
	    /// property put.
	    /// </summary>
	    [DispId(2)]
		bool GraphReset { [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] get; [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] set; }
	    /// <summary>
	    /// The same flpAxisNumber type is taken by the Scale conversion methods and InitializeAxis,
	    /// so a value read here can be passed to them directly.
	    /// </summary>
	    [DispId(4)]
		flpAxisNumber Axis { [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] get; [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] set; }
	    [DispId(5)]
		short AxisAdjust { [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] get; [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] set; }
	    [DispId(6)]
		bool AxisAsPercent { [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] get; [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] set; }
	    [DispId(7)]
		double AxisBarBaseValue { [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] get; [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] set; }
	    [DispId(8)]
		bool AxisGone { [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] get; [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] set; }
	    [DispId(9)]
		bool AxisBarBase { [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] get; [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] set; }
	    [DispId(10)]
		bool AxisGrid { [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] get; [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] set; }
	    /// <summary>
	    /// Like the other color properties, it carries an OLE_COLOR uint on both the get and the
	    /// set accessor.
	    /// </summary>
	    [DispId(11), ComAliasName("stdole.OLE_COLOR")]
		uint AxisGridColor { [return: ComAliasName("stdole.OLE_COLOR")] [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] get; [param: In, ComAliasName("stdole.OLE_COLOR")] [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] set; }
	    [DispId(12)]
		flpLinePattern AxisGridPattern { [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] get; [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] set; }
	    [DispId(13)]
		short AxisTitleDistance { [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] get; [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] set; }
	    [DispId(14)]
		bool AxisLog { [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] get; [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] set; }
	    [DispId(15)]
		bool AxisReverse { [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] get; [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] set; }
	    [DispId(16), ComAliasName("stdole.OLE_COLOR")]
		uint AxisScaleBackColor { [return: ComAliasName("stdole.OLE_COLOR")] [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] get; [param: In, ComAliasName("stdole.OLE_COLOR")] [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] set; }
	    [DispId(17), ComAliasName("stdole.OLE_COLOR")]
		uint AxisScaleColor { [return: ComAliasName("stdole.OLE_COLOR")] [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] get; [param: In, ComAliasName("stdole.OLE_COLOR")] [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] set; }
	    [DispId(18)]
		short AxisScaleDec { [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] get; [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] set; }
	    [DispId(19)]
		short AxisScaleFont { [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] get; [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] set; }
	    [DispId(20)]
		double AxisScaleInc { [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] get; [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] set; }
	    [DispId(21)]
		bool AxisScaleManual { [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] get; [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] set; }
	    [DispId(22)]
		double AxisScaleMax { [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] get; [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] set; }
	    [DispId(23)]
		double AxisScaleMin { [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] get; [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] set; }
	    /// <summary>
	    /// PostChar and PreChar are BSTR strings. A null crosses as a null BSTR, and the control
	    /// decides how that differs from an empty string.
	    /// </summary>
	    [DispId(24)]
		string AxisScalePostChar { [return: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] get; [param: In, MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] set; }
	    [DispId(25)]
		string AxisScalePreChar { [return: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] get; [param: In, MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] set; }
	    [DispId(26)]
		short AxisScaleSize { [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] get; [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] set; }
	    [DispId(27)]
		short AxisScaleSkip { [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] get; [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] set; }
	    [DispId(28)]
		bool AxisTicks { [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] get; [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] set; }
	    [DispId(29)]
		string AxisTitle { [return: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] get; [param: In, MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] set; }
	    [DispId(30), ComAliasName("stdole.OLE_COLOR")]
		uint AxisTitleBackColor { [return: ComAliasName("stdole.OLE_COLOR")] [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] get; [param: In, ComAliasName("stdole.OLE_COLOR")] [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] set; }
	    [DispId(31), ComAliasName("stdole.OLE_COLOR")]
		uint AxisTitleColor { [return: ComAliasName("stdole.OLE_COLOR")] [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] get; [param: In, ComAliasName("stdole.OLE_COLOR")] [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] set; }
	    [DispId(32)]
		short AxisTitleFont { [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] get; [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] set; }
	    /// <summary>
	    /// Column is a short here, while the per-cell methods take an int Column, so a value above
	    /// 32767 cannot be stored in this property without a narrowing cast.
	    /// </summary>
	    [DispId(33)]
		short Column { [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] get; [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] set; }
	    /// <summary>
	    /// DispIds jump from 33 to 72. Ids need not be contiguous, and a gap does not shift the ids
	    /// that follow.
	    /// </summary>
	    [DispId(72), ComAliasName("stdole.OLE_COLOR")]
		uint GraphBorderColor { [return: ComAliasName("stdole.OLE_COLOR")] [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] get; [param: In, ComAliasName("stdole.OLE_COLOR")] [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] set; }
	    [DispId(73), ComAliasName("stdole.OLE_COLOR")]
		uint GraphFrameColor { [return: ComAliasName("stdole.OLE_COLOR")] [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] get; [param: In, ComAliasName("stdole.OLE_COLOR")] [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] set; }
	    [DispId(74)]
		bool GraphEnabled { [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] get; [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] set; }
	    [DispId(75)]
		bool GraphFrame { [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] get; [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] set; }
	    [DispId(76)]
		bool GraphHistogram { [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] get; [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] set; }
	    [DispId(77)]
		flpGraphOverlap GraphOverlap { [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] get; [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] set; }
	    [DispId(78)]
		bool GraphRecord { [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] get; [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] set; }
	    [DispId(79)]
		bool GraphSwapScale { [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] get; [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] set; }
	    [DispId(80)]
		string GraphTitle { [return: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] get; [param: In, MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] set; }
	    [DispId(81), ComAliasName("stdole.OLE_COLOR")]
		uint GraphTitleBackColor { [return: ComAliasName("stdole.OLE_COLOR")] [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] get; [param: In, ComAliasName("stdole.OLE_COLOR")] [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] set; }
	    [DispId(82), ComAliasName("stdole.OLE_COLOR")]
		uint GraphTitleColor { [return: ComAliasName("stdole.OLE_COLOR")] [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] get; [param: In, ComAliasName("stdole.OLE_COLOR")] [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] set; }
	    [DispId(83)]
		short GraphTitleFont { [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] get; [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] set; }
	    /// <summary>
	    /// A separate DispId, 84, from GraphTitleFont, so the two are independent font settings of
	    /// the control.
	    /// </summary>
	    [DispId(84)]
		short GraphTitleFont2 { [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] get; [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] set; }
	    [DispId(85)]
		flpGraphType GraphType { [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] get; [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] set; }
	    [DispId(86)]
		flpAlignment LegendAlign { [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] get; [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] set; }
	    [DispId(87), ComAliasName("stdole.OLE_COLOR")]
		uint LegendBackColor { [return: ComAliasName("stdole.OLE_COLOR")] [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] get; [param: In, ComAliasName("stdole.OLE_COLOR")] [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] set; }
	    [DispId(88)]
		short LegendColumns { [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] get; [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] set; }
	    [DispId(89)]
		short LegendFrameDist { [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] get; [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] set; }
	    /// <summary>
	    /// A short here, while InitializeLegend takes its frame style as a flpGraphAreaFrameStyle
	    /// enum, so moving a value between them needs a cast.
	    /// </summary>
	    [DispId(90)]
		short LegendFrameStyle { [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] get; [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] set; }
	    [DispId(91)]
		flpJustification LegendJust { [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] get; [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] set; }
	    [DispId(92)]
		short LegendLabelStyle { [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] get; [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] set; }
	    [DispId(93)]
		short LegendPosHorz { [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] get; [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] set; }
	    /// <summary>
	    /// The horizontal and vertical references both use flpLegendRef, paired with the short
	    /// LegendPosHorz and LegendPosVert values.
	    /// </summary>
	    [DispId(94)]
		flpLegendRef LegendPosHorzRef { [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] get; [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] set; }
	    [DispId(95)]
		short LegendPosVert { [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] get; [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] set; }
	    [DispId(96)]
		flpLegendRef LegendPosVertRef { [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] get; [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] set; }
	    [DispId(97)]
		short LegendTextDist { [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] get; [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] set; }
	    /// <summary>
	    /// A BSTR file name held by the control. SavePersistData at DispId 210 takes no file name
	    /// of its own.
	    /// </summary>
	    [DispId(98)]
		string PersistFile { [return: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] get; [param: In, MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] set; }
	    [DispId(99)]
		short PieLabelDec { [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] get; [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] set; }
	    [DispId(100)]
		short PieLabelDist { [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] get; [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] set; }
	    [DispId(101)]
		short PieLabelFractOut { [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] get; [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] set; }
	    [DispId(102)]
		flpPieLabelStyle PieLabelStyle { [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] get; [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] set; }
	    [DispId(103)]
		short PieSetRadius { [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] get; [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] set; }
	    /// <summary>
	    /// A double, unlike the short pie settings around it, so fractional values are kept.
	    /// </summary>
	    [DispId(104)]
		double PieRotation { [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] get; [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] set; }
	    [DispId(105)]
		short PieShoving { [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] get; [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] set; }
	    [DispId(106)]
		bool PieTether { [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] get; [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] set; }
	    /// <summary>
	    /// DispIds jump from 107 to 119 after this property. Only the id values, not their order,
	    /// matter to dispatch.
	    /// </summary>
	    [DispId(107)]
		short PrintBottom { [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] get; [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] set; }
	    [DispId(119)]
		flpGraphEdit GraphEdit { [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] get; [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] set; }
	    /// <summary>
	    /// Both separators are BSTR strings, so the declaration does not limit them to one
	    /// character.
	    /// </summary>
	    [DispId(120)]
		string AxisDecimalSeparator { [return: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] get; [param: In, MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] set; }
	    [DispId(121)]
		string AxisThousandsSeparator { [return: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] get; [param: In, MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] set; }
	    [DispId(122)]
		bool AxisTickLine { [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] get; [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] set; }
	    /// <summary>
	    /// The last property, DispId 123, read and written as the flpAxisAdjustEvenSpace enum
	    /// through a single DispId.
	    /// </summary>
	    [DispId(123)]
		flpAxisAdjustEvenSpace AxisAdjustEvenSpace { [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] get; [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)] set; }
	}
}
