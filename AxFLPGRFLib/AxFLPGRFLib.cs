/*
 * Exposes graph, legend, pie and print settings of a hosted ActiveX control as typed .NET
 * properties on an AxHost subclass. Every accessor first checks the ocx field. When ocx is null,
 * it throws AxHost.InvalidActiveXStateException with the property name and whether a get or a set
 * was attempted. Otherwise the call goes straight to the same-named member of ocx. Colors are the
 * only values that are transformed: the COM side holds them as packed unsigned integers, and
 * AxHost's GetColorFromOleColor and GetOleColorFromColor convert them. All these properties are
 * hidden from designer code serialization, so designer-generated code never assigns them.
 */
using Microsoft.Win32;
using System;
using System.ComponentModel;
using System.Drawing;
using System.Runtime.InteropServices;
using System.Windows.Forms;
using FLPGRFLib;

namespace AxFLPGRFLib
{
    public partial class AxFlpGrf : AxHost
    {
        #region properties
        /// <summary>
        /// DispId marks the dispatch identifier, here 72, which is 0x48 and sits just below
        /// GraphFrameColor's 0x49. ComAliasName records that the COM-side type is an unsigned
        /// 32-bit integer even though .NET callers see a Color.
        /// </summary>
        [ComAliasName("System.UInt32"), DispId(72), 
         DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual System.Drawing.Color GraphBorderColor
        {
            // Nothing is cached, so each read is a fresh call into the control and reflects
            // whatever the control currently holds.
            get
            {
                // The check runs before any member access or conversion. A missing control
                // therefore surfaces as InvalidActiveXStateException rather than as a
                // NullReferenceException from the line below.
                if (this.ocx == null)
                {
                    // The property name is a string literal, not nameof, so renaming the property
                    // means updating this text too. PropertyGet tells whoever catches the
                    // exception that a read failed.
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GraphBorderColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // The control hands back an OLE_COLOR laid out as 0x00BBGGRR, with red in the low
                // byte. For example, 0x000000FF is converted to pure red (R 255, G 0, B 0).
                return GetColorFromOleColor(this.ocx.GraphBorderColor);
            }
            // The setter has the same guard-then-forward shape, with the color conversion running
            // in the opposite direction.
            set
            {
                if (this.ocx == null)
                {
                    // PropertySet separates this failure from the getter's, so a caller can tell
                    // which direction of access hit the null control.
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GraphBorderColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // Only red, green and blue are packed, because OLE_COLOR has no alpha slot.
                // Color.FromArgb(0, 128, 255) is sent as 0x00FF8000, and any alpha below 255 is
                // lost on the way in.
                this.ocx.GraphBorderColor = GetOleColorFromColor(value);
            }
        }

        /// <summary>
        /// flpGraphEdit is an enum from the FLPGRFLib interop assembly, so values cross with no
        /// conversion. DispId 0x77 is 119, which lies outside the 72 to 0x6b (107) range used by
        /// most members here.
        /// </summary>
        [DispId(0x77), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual flpGraphEdit GraphEdit
        {
            // Whatever number the control reports comes back as this enum, even one with no named
            // member, because a C# enum accepts any value of its underlying type.
            get
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GraphEdit", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.GraphEdit;
            }
            // Nothing checks that the value is a defined member of flpGraphEdit; the caller's
            // value goes to the control unchanged.
            set
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GraphEdit", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.GraphEdit = value;
            }
        }

        /// <summary>
        /// The settings from GraphEnabled (0x4a, 74) to GraphSwapScale (0x4f, 79) are numbered
        /// consecutively in the order declared here.
        /// </summary>
        [DispId(0x4a), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool GraphEnabled
        {
            // The interop layer converts the COM boolean, and this getter adds nothing but the
            // null guard.
            get
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GraphEnabled", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.GraphEnabled;
            }
            // Writing while ocx is null fails the same way as reading. The value is not held for
            // later, so the caller must set it again once the control exists.
            set
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GraphEnabled", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.GraphEnabled = value;
            }
        }

        /// <summary>
        /// GraphFrame and GraphFrameColor map to separate dispatch members, and neither accessor
        /// here reads or writes the other.
        /// </summary>
        [DispId(0x4b), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool GraphFrame
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GraphFrame", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.GraphFrame;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GraphFrame", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The bool is forwarded as is; any effect it has on drawing happens inside the
                // control.
                this.ocx.GraphFrame = value;
            }
        }

        /// <summary>
        /// The attributes are listed in a different order from GraphBorderColor's, but attribute
        /// order has no effect on their meaning.
        /// </summary>
        [DispId(0x49), ComAliasName("System.UInt32"), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual System.Drawing.Color GraphFrameColor
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GraphFrameColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // Uses the same conversion as the other color getters; a returned 0x0000FF00
                // becomes pure green.
                return GetColorFromOleColor(this.ocx.GraphFrameColor);
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GraphFrameColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // As with every color setter in this class, only the RGB channels reach the
                // control.
                this.ocx.GraphFrameColor = GetOleColorFromColor(value);
            }
        }

        /// <summary>
        /// Dispatch identifier 0x4c (76), a plain bool pass-through in both directions.
        /// </summary>
        [DispId(0x4c), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool GraphHistogram
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GraphHistogram", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.GraphHistogram;
            }
            // The setter gets nothing back from the control. A refusal by the control can only
            // show up as an exception from the interop call, such as a COMException for a failing
            // HRESULT.
            set
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GraphHistogram", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.GraphHistogram = value;
            }
        }

        /// <summary>
        /// flpGraphOverlap values pass straight through in both directions, with no mapping or
        /// validation in the wrapper.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(0x4d)]
        public virtual flpGraphOverlap GraphOverlap
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GraphOverlap", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // Returns the control's enum value exactly as reported.
                return this.ocx.GraphOverlap;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GraphOverlap", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.GraphOverlap = value;
            }
        }

        /// <summary>
        /// Both read and write go to the control, so the getter reports the control's current state
        /// rather than the last value written through this wrapper.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(0x4e)]
        public virtual bool GraphRecord
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GraphRecord", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.GraphRecord;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GraphRecord", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.GraphRecord = value;
            }
        }

        /// <summary>
        /// DispId 2 sits far below the 0x48 to 0x6b block the other members here occupy. The number
        /// comes from the attribute, not from declaration order, so moving members around does not
        /// change it.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(2)]
        public virtual bool GraphReset
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GraphReset", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // Reading returns whatever bool the control currently reports.
                return this.ocx.GraphReset;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GraphReset", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // Only the bool is forwarded; anything the control does in response happens inside
                // the control, not in this wrapper.
                this.ocx.GraphReset = value;
            }
        }

        /// <summary>
        /// 0x4f (79) closes the consecutive 0x4a to 0x4f run before GraphTitle.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(0x4f)]
        public virtual bool GraphSwapScale
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GraphSwapScale", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.GraphSwapScale;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GraphSwapScale", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.GraphSwapScale = value;
            }
        }

        /// <summary>
        /// DispId(80) is written in decimal; it equals 0x50 and fits between GraphSwapScale (0x4f)
        /// and GraphTitleBackColor (0x51).
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(80)]
        public virtual string GraphTitle
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GraphTitle", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // The string comes back from the control with no trimming or substitution.
                return this.ocx.GraphTitle;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GraphTitle", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // A null or empty string is forwarded unchanged; the wrapper does not validate
                // text.
                this.ocx.GraphTitle = value;
            }
        }

        /// <summary>
        /// Dispatch identifier 0x51 (81), a color property carried as an unsigned integer on the
        /// COM side.
        /// </summary>
        [DispId(0x51), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color GraphTitleBackColor
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GraphTitleBackColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // GetColorFromOleColor maps an OLE_COLOR whose top byte is 0x80 to the matching
                // system color rather than to fixed RGB values. Such a color therefore follows the
                // system scheme instead of a stored shade.
                return GetColorFromOleColor(this.ocx.GraphTitleBackColor);
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GraphTitleBackColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // In the other direction, a Color that is a known system color is sent as its
                // 0x80-prefixed code, not as the RGB it currently resolves to.
                this.ocx.GraphTitleBackColor = GetOleColorFromColor(value);
            }
        }

        /// <summary>
        /// Dispatch identifier 0x52 (82), the second title color, converted exactly like
        /// GraphTitleBackColor.
        /// </summary>
        [ComAliasName("System.UInt32"), DispId(0x52), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual System.Drawing.Color GraphTitleColor
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GraphTitleColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(this.ocx.GraphTitleColor);
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GraphTitleColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // Same packing as the other color setters: RGB only, or a system-color code for
                // system colors.
                this.ocx.GraphTitleColor = GetOleColorFromColor(value);
            }
        }

        /// <summary>
        /// GraphTitleFont and GraphTitleFont2 (0x53 and 0x54) are 16-bit integers, not Font
        /// objects. The wrapper passes the number through, so its meaning rests entirely with the
        /// control.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(0x53)]
        public virtual short GraphTitleFont
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GraphTitleFont", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.GraphTitleFont;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GraphTitleFont", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.GraphTitleFont = value;
            }
        }

        /// <summary>
        /// This setting is separate from GraphTitleFont; setting one leaves the other as the
        /// control already has it.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(0x54)]
        public virtual short GraphTitleFont2
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GraphTitleFont2", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.GraphTitleFont2;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GraphTitleFont2", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // Any short value is accepted here and sent on without a range check.
                this.ocx.GraphTitleFont2 = value;
            }
        }

        /// <summary>
        /// Dispatch identifier 0x55 (85), carrying the flpGraphType enum unchanged.
        /// </summary>
        [DispId(0x55), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual flpGraphType GraphType
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GraphType", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.GraphType;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GraphType", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // Setting an undefined enum number is not prevented here; the control receives it
                // as is.
                this.ocx.GraphType = value;
            }
        }

        /// <summary>
        /// The legend settings occupy 0x56 to 0x61 in the order declared here. LegendAlign and
        /// LegendJust use the separate enums flpAlignment and flpJustification.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(0x56)]
        public virtual flpAlignment LegendAlign
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LegendAlign", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.LegendAlign;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LegendAlign", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.LegendAlign = value;
            }
        }

        /// <summary>
        /// The only legend color in this set, converted both ways like the graph colors.
        /// </summary>
        [ComAliasName("System.UInt32"), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(0x57)]
        public virtual System.Drawing.Color LegendBackColor
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LegendBackColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(this.ocx.LegendBackColor);
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LegendBackColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.LegendBackColor = GetOleColorFromColor(value);
            }
        }

        /// <summary>
        /// LegendColumns is a short, so an int must be cast before assignment. An explicit
        /// unchecked cast of 40000 yields -25536, and that is what the control would receive,
        /// because no range check is made here.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(0x58)]
        public virtual short LegendColumns
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LegendColumns", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.LegendColumns;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LegendColumns", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.LegendColumns = value;
            }
        }

        /// <summary>
        /// Negative values are not rejected by the wrapper; they reach the control as given.
        /// </summary>
        [DispId(0x59), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short LegendFrameDist
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LegendFrameDist", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.LegendFrameDist;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LegendFrameDist", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.LegendFrameDist = value;
            }
        }

        /// <summary>
        /// DispId(90) is decimal for 0x5a, between LegendFrameDist (0x59) and LegendJust (0x5b).
        /// </summary>
        [DispId(90), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short LegendFrameStyle
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LegendFrameStyle", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // Returns the raw short; any named styles exist only inside the control, since no
                // enum is used here.
                return this.ocx.LegendFrameStyle;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LegendFrameStyle", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.LegendFrameStyle = value;
            }
        }

        /// <summary>
        /// Dispatch identifier 0x5b (91), carrying flpJustification values straight through.
        /// </summary>
        [DispId(0x5b), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual flpJustification LegendJust
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LegendJust", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.LegendJust;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LegendJust", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.LegendJust = value;
            }
        }

        /// <summary>
        /// Unlike PieLabelStyle, which is an enum, this property is a raw short, so no named values
        /// constrain what callers pass.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(0x5c)]
        public virtual short LegendLabelStyle
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LegendLabelStyle", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.LegendLabelStyle;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LegendLabelStyle", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.LegendLabelStyle = value;
            }
        }

        /// <summary>
        /// Each position axis is split into a short value and a separate flpLegendRef property. The
        /// wrapper keeps all four as independent members and imposes no order on setting them.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(0x5d)]
        public virtual short LegendPosHorz
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LegendPosHorz", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.LegendPosHorz;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LegendPosHorz", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.LegendPosHorz = value;
            }
        }

        /// <summary>
        /// The horizontal reference at 0x5e (94) is passed through as an flpLegendRef value with no
        /// conversion.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(0x5e)]
        public virtual flpLegendRef LegendPosHorzRef
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LegendPosHorzRef", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.LegendPosHorzRef;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LegendPosHorzRef", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.LegendPosHorzRef = value;
            }
        }

        /// <summary>
        /// The vertical counterpart of LegendPosHorz at 0x5f (95), forwarded unchanged as a short.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(0x5f)]
        public virtual short LegendPosVert
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LegendPosVert", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.LegendPosVert;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LegendPosVert", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.LegendPosVert = value;
            }
        }

        /// <summary>
        /// Dispatch identifier 0x60 (96), the vertical reference, independent of LegendPosHorzRef.
        /// </summary>
        [DispId(0x60), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual flpLegendRef LegendPosVertRef
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LegendPosVertRef", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.LegendPosVertRef;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LegendPosVertRef", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.LegendPosVertRef = value;
            }
        }

        /// <summary>
        /// 0x61 (97) is the last legend identifier before PersistFile at 0x62.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(0x61)]
        public virtual short LegendTextDist
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LegendTextDist", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.LegendTextDist;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LegendTextDist", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.LegendTextDist = value;
            }
        }

        /// <summary>
        /// The string is only forwarded; this accessor does no file access itself.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(0x62)]
        public virtual string PersistFile
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PersistFile", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.PersistFile;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PersistFile", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // A null value is passed to the control as is, with no check in the wrapper.
                this.ocx.PersistFile = value;
            }
        }

        /// <summary>
        /// The pie settings run from 0x63 (99) to 0x6a (106) in declaration order.
        /// </summary>
        [DispId(0x63), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short PieLabelDec
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PieLabelDec", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.PieLabelDec;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PieLabelDec", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.PieLabelDec = value;
            }
        }

        /// <summary>
        /// DispId(100) is decimal for 0x64, between PieLabelDec (0x63) and PieLabelFractOut (0x65).
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(100)]
        public virtual short PieLabelDist
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PieLabelDist", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.PieLabelDist;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PieLabelDist", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.PieLabelDist = value;
            }
        }

        /// <summary>
        /// Dispatch identifier 0x65 (101), a short forwarded without range checks.
        /// </summary>
        [DispId(0x65), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short PieLabelFractOut
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PieLabelFractOut", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.PieLabelFractOut;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PieLabelFractOut", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.PieLabelFractOut = value;
            }
        }

        /// <summary>
        /// PieLabelStyle uses the flpPieLabelStyle enum, unlike LegendLabelStyle, which uses a bare
        /// short.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(0x66)]
        public virtual flpPieLabelStyle PieLabelStyle
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PieLabelStyle", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.PieLabelStyle;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PieLabelStyle", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.PieLabelStyle = value;
            }
        }

        /// <summary>
        /// Dispatch identifier 0x67 (103); any short value is sent unchanged.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(0x67)]
        public virtual short PieSetRadius
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PieSetRadius", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.PieSetRadius;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PieSetRadius", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.PieSetRadius = value;
            }
        }

        /// <summary>
        /// The only double among these properties. The wrapper applies no rounding or
        /// normalization, so, for example, 450.0 reaches the control as 450.0.
        /// </summary>
        [DispId(0x68), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual double PieRotation
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PieRotation", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.PieRotation;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PieRotation", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.PieRotation = value;
            }
        }

        /// <summary>
        /// Dispatch identifier 0x69 (105), forwarded as given.
        /// </summary>
        [DispId(0x69), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short PieShoving
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PieShoving", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.PieShoving;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PieShoving", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.PieShoving = value;
            }
        }

        /// <summary>
        /// 0x6a (106) is the last pie identifier, a bool pass-through.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(0x6a)]
        public virtual bool PieTether
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PieTether", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.PieTether;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PieTether", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.PieTether = value;
            }
        }

        /// <summary>
        /// 0x6b (107) is the highest identifier in this block apart from GraphEdit's 0x77. Like the
        /// other short members, it is forwarded unchanged.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(0x6b)]
        public virtual short PrintBottom
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrintBottom", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.PrintBottom;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrintBottom", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The value goes to the control directly, so any limit on it is enforced by the
                // control, not here.
                this.ocx.PrintBottom = value;
            }
        }
        #endregion
    }
}
