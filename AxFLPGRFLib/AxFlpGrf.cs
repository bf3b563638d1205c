/*
 * Wraps an ActiveX graphing control as a Windows Forms control by deriving from AxHost, which
 * creates the COM object from the CLSID given to the base constructor. Each property forwards its
 * get and set to the typed interface held in ocx, and throws InvalidActiveXStateException while
 * that field is null. Colour properties are converted between System.Drawing.Color and OLE colour
 * values in both directions, and BackColor alone falls back to the base control instead of
 * throwing. Each event keeps its subscribers in a private delegate field of the matching interop
 * delegate type.
 */
using System;
using System.ComponentModel;
using System.Runtime.InteropServices;
using System.Windows.Forms;
using FLPGRFLib;

namespace AxFLPGRFLib
{
    [DefaultEvent("MouseDrawPercent")]
    [DesignTimeVisible(true)]
    [AxHost.ClsidAttribute("{00a167e4-27dc-11cf-867b-004095222f78}")]
    public partial class AxFlpGrf : AxHost
    {
        /// <summary>
        /// This field is the typed interface to the hosted ActiveX object. Every property below
        /// tests it for null before forwarding, and treats null as the control being unavailable.
        /// </summary>
        private _DFlpGrf ocx;
        /// <summary>
        /// This object receives events from the ActiveX control so they can be raised as .NET
        /// events on this wrapper.
        /// </summary>
        private AxFlpGrfEventMulticaster eventMulticaster;
        /// <summary>
        /// This cookie is the connection-point registration for the event sink. It is kept so the
        /// sink can later be detached from the same connection.
        /// </summary>
        private ConnectionPointCookie cookie;
        /// <summary>
        /// Each delegate field below holds the subscribers for one control event. Each field type
        /// is the interop delegate generated for that event's signature.
        /// </summary>
        private EventHandler clickHandler;
        /// <summary>
        /// DblClick uses the plain EventHandler signature like Click, so its handlers get only
        /// sender and an EventArgs. Every other field below uses a delegate type from the FLPGRFLib
        /// interop assembly and has its own argument shape.
        /// </summary>
        private EventHandler dblClickHandler;
        /// <summary>
        /// A delegate field stays null until the first handler is added and goes back to null when
        /// the last one is removed, so any code that invokes it has to allow for null.
        /// </summary>
        private _DFlpGrfEvents_ErrorEventHandler errorHandler;
        /// <summary>
        /// The key and mouse fields use interop delegate types, not the Windows Forms
        /// KeyEventHandler or MouseEventHandler. Their handlers must match the interop signatures
        /// and cannot be passed where a Windows Forms key or mouse handler is expected.
        /// </summary>
        private _DFlpGrfEvents_KeyDownEventHandler keyDownHandler;
        private _DFlpGrfEvents_KeyPressEventHandler keyPressHandler;
        private _DFlpGrfEvents_KeyUpEventHandler keyUpHandler;
        private _DFlpGrfEvents_MouseDownEventHandler mouseDownHandler;
        private _DFlpGrfEvents_MouseMoveEventHandler mouseMoveHandler;
        private _DFlpGrfEvents_MouseUpEventHandler mouseUpHandler;
        private _DFlpGrfEvents_MouseDrawPercentEventHandler mouseDrawPercentHandler;
        private _DFlpGrfEvents_MouseDrawScaleEventHandler mouseDrawScaleHandler;
        private _DFlpGrfEvents_PassLabelEventHandler passLabelHandler;
        private _DFlpGrfEvents_MouseDrawPointEventHandler mouseDrawPointHandler;
        private _DFlpGrfEvents_GraphPercentCompleteEventHandler graphPercentCompleteHandler;
        private _DFlpGrfEvents_TooltipOnObjectEventHandler tooltipOnObjectHandler;
        private _DFlpGrfEvents_TooltipOnDataEventHandler tooltipOnDataHandler;
        private _DFlpGrfEvents_FoundDataEventHandler foundDataHandler;
        private _DFlpGrfEvents_FoundObjectEventHandler foundObjectHandler;
        private _DFlpGrfEvents_MouseMoveDataEventHandler mouseMoveDataHandler;
        /// <summary>
        /// OLEDragDrop and OLEDragOver carry the control's own drag events through interop
        /// delegates, and they are separate from the DragDrop and DragOver events that Control
        /// already defines.
        /// </summary>
        private _DFlpGrfEvents_OLEDragDropEventHandler oleDragDropHandler;
        private _DFlpGrfEvents_OLEDragOverEventHandler oleDragOverHandler;
        /// <summary>
        /// The public events add to and remove from the fields above; the RaiseOn methods call them.
        /// </summary>
        public event EventHandler ClickEvent { add { clickHandler += value; } remove { clickHandler -= value; } }
        /// <summary>
        /// Click, KeyDown, KeyPress, KeyUp, MouseDown, MouseMove and MouseUp already exist on
        /// Control, so those wrappers take an Event suffix. DblClick and the rest have no such
        /// clash and keep the control's names.
        /// </summary>
        public event EventHandler DblClick { add { dblClickHandler += value; } remove { dblClickHandler -= value; } }
        /// <summary>
        /// Adding the same handler twice makes it run twice per raise, and removing it takes off
        /// only its most recent copy. Removing a handler that was never added leaves the field
        /// unchanged.
        /// </summary>
        public event _DFlpGrfEvents_ErrorEventHandler Error { add { errorHandler += value; } remove { errorHandler -= value; } }
        /// <summary>
        /// Handlers on this event are kept apart from the inherited Control.KeyDown, so attaching
        /// to one does not attach to the other.
        /// </summary>
        public event _DFlpGrfEvents_KeyDownEventHandler KeyDownEvent { add { keyDownHandler += value; } remove { keyDownHandler -= value; } }
        public event _DFlpGrfEvents_KeyPressEventHandler KeyPressEvent { add { keyPressHandler += value; } remove { keyPressHandler -= value; } }
        public event _DFlpGrfEvents_KeyUpEventHandler KeyUpEvent { add { keyUpHandler += value; } remove { keyUpHandler -= value; } }
        /// <summary>
        /// As with the key events, MouseDownEvent, MouseMoveEvent and MouseUpEvent keep their
        /// handlers apart from the inherited Control mouse events of the same base name.
        /// </summary>
        public event _DFlpGrfEvents_MouseDownEventHandler MouseDownEvent { add { mouseDownHandler += value; } remove { mouseDownHandler -= value; } }
        public event _DFlpGrfEvents_MouseMoveEventHandler MouseMoveEvent { add { mouseMoveHandler += value; } remove { mouseMoveHandler -= value; } }
        public event _DFlpGrfEvents_MouseUpEventHandler MouseUpEvent { add { mouseUpHandler += value; } remove { mouseUpHandler -= value; } }
        /// <summary>
        /// MouseDrawPercent is the event named in DefaultEvent on the class, so it is the one a
        /// designer picks when it creates a default handler for this control.
        /// </summary>
        public event _DFlpGrfEvents_MouseDrawPercentEventHandler MouseDrawPercent { add { mouseDrawPercentHandler += value; } remove { mouseDrawPercentHandler -= value; } }
        public event _DFlpGrfEvents_MouseDrawScaleEventHandler MouseDrawScale { add { mouseDrawScaleHandler += value; } remove { mouseDrawScaleHandler -= value; } }
        public event _DFlpGrfEvents_PassLabelEventHandler PassLabel { add { passLabelHandler += value; } remove { passLabelHandler -= value; } }
        public event _DFlpGrfEvents_MouseDrawPointEventHandler MouseDrawPoint { add { mouseDrawPointHandler += value; } remove { mouseDrawPointHandler -= value; } }
        public event _DFlpGrfEvents_GraphPercentCompleteEventHandler GraphPercentComplete { add { graphPercentCompleteHandler += value; } remove { graphPercentCompleteHandler -= value; } }
        public event _DFlpGrfEvents_TooltipOnObjectEventHandler TooltipOnObject { add { tooltipOnObjectHandler += value; } remove { tooltipOnObjectHandler -= value; } }
        public event _DFlpGrfEvents_TooltipOnDataEventHandler TooltipOnData { add { tooltipOnDataHandler += value; } remove { tooltipOnDataHandler -= value; } }
        /// <summary>
        /// Each add and remove accessor only edits its own field and never touches the ActiveX
        /// object, so subscribing works whether or not ocx has been set.
        /// </summary>
        public event _DFlpGrfEvents_FoundDataEventHandler FoundData { add { foundDataHandler += value; } remove { foundDataHandler -= value; } }
        public event _DFlpGrfEvents_FoundObjectEventHandler FoundObject { add { foundObjectHandler += value; } remove { foundObjectHandler -= value; } }
        public event _DFlpGrfEvents_MouseMoveDataEventHandler MouseMoveData { add { mouseMoveDataHandler += value; } remove { mouseMoveDataHandler -= value; } }
        public event _DFlpGrfEvents_OLEDragDropEventHandler OLEDragDrop { add { oleDragDropHandler += value; } remove { oleDragDropHandler -= value; } }
        public event _DFlpGrfEvents_OLEDragOverEventHandler OLEDragOver { add { oleDragOverHandler += value; } remove { oleDragOverHandler -= value; } }
        /// <summary>
        /// The CLSID passed to AxHost must be the same as the one in the ClsidAttribute on the
        /// class. AxHost uses it to create the ActiveX object, so a mismatch would load a different
        /// control or fail.
        /// </summary>
        public AxFlpGrf() 
            : base("00a167e4-27dc-11cf-867b-004095222f78")
        {
            // This registers AboutBox as the handler AxHost calls when the designer's About
            // command is chosen.
            SetAboutBoxDelegate(new AboutBoxDelegate(AboutBox));
        }

        /// <summary>
        /// The DispId must match the member's dispatch id in the control's type library. The ids
        /// are not in source order (for example 123, 120, 121 and 122 sit among 4 to 33), so keep
        /// each id with its member when reordering.
        /// </summary>
        [DispId(4)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual flpAxisNumber Axis
        {
            // The read returns whatever the interface reports. The wrapper keeps no cached copy,
            // so two reads can differ if the control changes the value in between.
            get
            {
                // Every accessor of this kind throws InvalidActiveXStateException instead of
                // returning a default, so callers must not touch these properties before the
                // ActiveX instance is attached or after it is gone.
                if (ocx == null)
                {
                    // The compiler does not tie this string to the property, so renaming the
                    // property leaves this message naming the old one unless the literal is edited
                    // as well.
                    throw new InvalidActiveXStateException("Axis", ActiveXInvokeKind.PropertyGet);
                }
                // The enum value comes back as the control reports it. C# enums can hold any value
                // of their underlying type, so the result need not match a named member of
                // flpAxisNumber.
                return ocx.Axis;
            }
            // Passing PropertySet in the exception below tells the caller that the failure came
            // from a write, just as PropertyGet marks a read.
            set
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("Axis", ActiveXInvokeKind.PropertySet);
                }
                // No range check is made here. Any flpAxisNumber value, including a cast integer
                // with no named member, goes straight to the control, which decides what to do
                // with it.
                ocx.Axis = value;
            }
        }

        /// <summary>
        /// Short properties map to a 16-bit integer, so the only values that can reach the control
        /// through this property are -32768 to 32767.
        /// </summary>
        [DispId(5)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short AxisAdjust
        {
            get
            {
                if (ocx == null)
                {
                    // The guard is repeated inline in both accessors of every property. A property
                    // copied from one of these must have both its name literal and its invoke kind
                    // changed.
                    throw new InvalidActiveXStateException("AxisAdjust", ActiveXInvokeKind.PropertyGet);
                }
                // The short is returned unchanged, with no conversion or scaling between the
                // control and the caller.
                return ocx.AxisAdjust;
            }
            set
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("AxisAdjust", ActiveXInvokeKind.PropertySet);
                }
                // An int outside the short range has to be cast before it reaches this setter. For
                // example, (short)40000 in an unchecked context arrives as -25536, because 40000 -
                // 65536 = -25536.
                ocx.AxisAdjust = value;
            }
        }

        /// <summary>
        /// As with Axis, the enum value is forwarded both ways without checking, and the wrapper
        /// adds only the null guard.
        /// </summary>
        [DispId(123)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual flpAxisAdjustEvenSpace AxisAdjustEvenSpace
        {
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("AxisAdjustEvenSpace", ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AxisAdjustEvenSpace;
            }
            set
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("AxisAdjustEvenSpace", ActiveXInvokeKind.PropertySet);
                }
                ocx.AxisAdjustEvenSpace = value;
            }
        }

        /// <summary>
        /// Callers deal only with true or false here. Any conversion to the control's own boolean
        /// form happens in the interop layer, not in this wrapper.
        /// </summary>
        [DispId(6)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool AxisAsPercent
        {
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("AxisAsPercent", ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AxisAsPercent;
            }
            set
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("AxisAsPercent", ActiveXInvokeKind.PropertySet);
                }
                // Only this one flag is sent. AxisScaleMin, AxisScaleMax and the other numbers are
                // not converted on the wrapper side when it changes.
                ocx.AxisAsPercent = value;
            }
        }

        /// <summary>
        /// Doubles are passed unchanged, so values such as NaN or infinity reach the control as
        /// they are. The wrapper does not validate them.
        /// </summary>
        [DispId(7)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual double AxisBarBaseValue
        {
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("AxisBarBaseValue", ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AxisBarBaseValue;
            }
            set
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("AxisBarBaseValue", ActiveXInvokeKind.PropertySet);
                }
                // The value is written even when AxisBarBase is false, because this wrapper does
                // not make one property depend on the other.
                ocx.AxisBarBaseValue = value;
            }
        }

        /// <summary>
        /// AxisBarBase (id 9) and AxisBarBaseValue (id 7) are separate control properties, and
        /// setting one through this wrapper does not set the other.
        /// </summary>
        [DispId(9)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool AxisBarBase
        {
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("AxisBarBase", ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AxisBarBase;
            }
            set
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("AxisBarBase", ActiveXInvokeKind.PropertySet);
                }
                ocx.AxisBarBase = value;
            }
        }

        [DispId(120)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string AxisDecimalSeparator
        {
            // Strings are passed through unchanged. What an empty or multi-character separator
            // does is decided by the ActiveX control, not by this wrapper.
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("AxisDecimalSeparator", ActiveXInvokeKind.PropertyGet);
                }
                // A null returned by the interface is passed back as null. This getter does not
                // turn it into an empty string.
                return ocx.AxisDecimalSeparator;
            }
            set
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("AxisDecimalSeparator", ActiveXInvokeKind.PropertySet);
                }
                ocx.AxisDecimalSeparator = value;
            }
        }

        [DispId(10)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool AxisGrid
        {
            // AxisGrid, AxisGridColor and AxisGridPattern are three independent forwards. Changing
            // the colour or pattern does not switch AxisGrid on from this side.
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("AxisGrid", ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AxisGrid;
            }
            set
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("AxisGrid", ActiveXInvokeKind.PropertySet);
                }
                // Setting a value equal to the current one still makes a call to the control,
                // because the wrapper does not compare it with the current value first.
                ocx.AxisGrid = value;
            }
        }

        /// <summary>
        /// ComAliasName records that the underlying COM type is an unsigned 32-bit OLE colour, even
        /// though this wrapper exposes System.Drawing.Color.
        /// </summary>
        [ComAliasName("System.UInt32")]
        [DispId(11)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual global::System.Drawing.Color AxisGridColor
        {
            // OLE colours store red, green and blue from the low byte up. For example, 0x000000FF
            // has red in its low byte and comes back as a colour with R=255, G=0 and B=0.
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("AxisGridColor", ActiveXInvokeKind.PropertyGet);
                }
                // The control exchanges colours as OLE colour values, which are unsigned 32-bit
                // (see ComAliasName). AxHost converts them to System.Drawing.Color on read, and
                // converts back the same way on write.
                return GetColorFromOleColor(ocx.AxisGridColor);
            }
            // Color.FromArgb(128, 0, 128, 0) becomes 0x00008000 on the way out. The alpha byte is
            // not carried, so the control receives the colour without its transparency.
            set
            {
                // The null check comes before the conversion, so GetOleColorFromColor is not
                // called when the write is going to fail.
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("AxisGridColor", ActiveXInvokeKind.PropertySet);
                }
                // The Color is converted to an OLE colour before it is passed on. Assigning a
                // Color directly would not match the interface's unsigned 32-bit type.
                ocx.AxisGridColor = GetOleColorFromColor(value);
            }
        }

        [DispId(8)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool AxisGone
        {
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("AxisGone", ActiveXInvokeKind.PropertyGet);
                }
                // Every plain getter like this one makes a single interface call, so its cost and
                // side effects are those of the control's own property read.
                return ocx.AxisGone;
            }
            set
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("AxisGone", ActiveXInvokeKind.PropertySet);
                }
                ocx.AxisGone = value;
            }
        }

        /// <summary>
        /// flpLinePattern is an interop enum from FLPGRFLib. As with Axis, cast values outside its
        /// named members pass through unchecked.
        /// </summary>
        [DispId(12)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual flpLinePattern AxisGridPattern
        {
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("AxisGridPattern", ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AxisGridPattern;
            }
            set
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("AxisGridPattern", ActiveXInvokeKind.PropertySet);
                }
                ocx.AxisGridPattern = value;
            }
        }

        /// <summary>
        /// This property has the same 16-bit range as AxisAdjust. A negative value is not rejected
        /// by this wrapper and goes to the control as given.
        /// </summary>
        [DispId(13)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short AxisTitleDistance
        {
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("AxisTitleDistance", ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AxisTitleDistance;
            }
            set
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("AxisTitleDistance", ActiveXInvokeKind.PropertySet);
                }
                ocx.AxisTitleDistance = value;
            }
        }

        [DispId(14)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool AxisLog
        {
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("AxisLog", ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AxisLog;
            }
            set
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("AxisLog", ActiveXInvokeKind.PropertySet);
                }
                // Like every other setter, this one forwards exactly one assignment and does not
                // read back or verify what the control stored.
                ocx.AxisLog = value;
            }
        }

        [DispId(15)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool AxisReverse
        {
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("AxisReverse", ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AxisReverse;
            }
            set
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("AxisReverse", ActiveXInvokeKind.PropertySet);
                }
                ocx.AxisReverse = value;
            }
        }

        /// <summary>
        /// Like AxisGridColor, this pair converts through OLE colour values. A colour with partial
        /// alpha, or Color.Transparent, loses its alpha on write, and a later read gives back an
        /// opaque colour.
        /// </summary>
        [ComAliasName("System.UInt32")]
        [DispId(16)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual global::System.Drawing.Color AxisScaleBackColor
        {
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("AxisScaleBackColor", ActiveXInvokeKind.PropertyGet);
                }
                // A read followed by a write of the same value keeps its red, green and blue
                // bytes, because both conversions preserve them.
                return GetColorFromOleColor(ocx.AxisScaleBackColor);
            }
            set
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("AxisScaleBackColor", ActiveXInvokeKind.PropertySet);
                }
                ocx.AxisScaleBackColor = GetOleColorFromColor(value);
            }
        }

        [ComAliasName("System.UInt32")]
        [DispId(17)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual global::System.Drawing.Color AxisScaleColor
        {
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("AxisScaleColor", ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(ocx.AxisScaleColor);
            }
            set
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("AxisScaleColor", ActiveXInvokeKind.PropertySet);
                }
                ocx.AxisScaleColor = GetOleColorFromColor(value);
            }
        }

        /// <summary>
        /// A negative short such as -1 is as acceptable to this wrapper as 2. Any meaning or
        /// rejection of such values is left to the control.
        /// </summary>
        [DispId(18)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short AxisScaleDec
        {
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("AxisScaleDec", ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AxisScaleDec;
            }
            set
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("AxisScaleDec", ActiveXInvokeKind.PropertySet);
                }
                ocx.AxisScaleDec = value;
            }
        }

        /// <summary>
        /// The font is exchanged as a short, not a System.Drawing.Font, so no font conversion takes
        /// place here. Callers pass the number the control expects.
        /// </summary>
        [DispId(19)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short AxisScaleFont
        {
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("AxisScaleFont", ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AxisScaleFont;
            }
            set
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("AxisScaleFont", ActiveXInvokeKind.PropertySet);
                }
                ocx.AxisScaleFont = value;
            }
        }

        /// <summary>
        /// A zero or negative increment is forwarded without complaint, and this wrapper does not
        /// relate it to AxisScaleMin or AxisScaleMax.
        /// </summary>
        [DispId(20)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual double AxisScaleInc
        {
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("AxisScaleInc", ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AxisScaleInc;
            }
            set
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("AxisScaleInc", ActiveXInvokeKind.PropertySet);
                }
                ocx.AxisScaleInc = value;
            }
        }

        /// <summary>
        /// AxisScaleManual, AxisScaleMin, AxisScaleMax and AxisScaleInc are each set with their own
        /// call. A caller changing several makes one assignment per property, because the wrapper
        /// offers no way to apply them together.
        /// </summary>
        [DispId(21)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool AxisScaleManual
        {
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("AxisScaleManual", ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AxisScaleManual;
            }
            set
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("AxisScaleManual", ActiveXInvokeKind.PropertySet);
                }
                ocx.AxisScaleManual = value;
            }
        }

        /// <summary>
        /// Setting a maximum below the current minimum is not blocked here. For example, a minimum
        /// of 10 and a maximum of 5 are both forwarded as given, and the control alone decides how
        /// to handle them.
        /// </summary>
        [DispId(22)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual double AxisScaleMax
        {
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("AxisScaleMax", ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AxisScaleMax;
            }
            set
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("AxisScaleMax", ActiveXInvokeKind.PropertySet);
                }
                ocx.AxisScaleMax = value;
            }
        }

        /// <summary>
        /// The two limits are written in separate calls, so their order decides what the control
        /// sees in between. Going from 0..10 to 20..30 by setting Min first passes through Min 20
        /// and Max 10; setting Max first passes through 0..30.
        /// </summary>
        [DispId(23)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual double AxisScaleMin
        {
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("AxisScaleMin", ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AxisScaleMin;
            }
            set
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("AxisScaleMin", ActiveXInvokeKind.PropertySet);
                }
                ocx.AxisScaleMin = value;
            }
        }

        /// <summary>
        /// The type is string and no length check is made here, so a one-character value and a
        /// three-character value both reach the control as given.
        /// </summary>
        [DispId(24)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string AxisScalePostChar
        {
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("AxisScalePostChar", ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AxisScalePostChar;
            }
            set
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("AxisScalePostChar", ActiveXInvokeKind.PropertySet);
                }
                ocx.AxisScalePostChar = value;
            }
        }

        /// <summary>
        /// AxisScalePreChar and AxisScalePostChar are forwarded independently, and the wrapper
        /// joins neither of them to the numbers it passes.
        /// </summary>
        [DispId(25)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string AxisScalePreChar
        {
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("AxisScalePreChar", ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AxisScalePreChar;
            }
            set
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("AxisScalePreChar", ActiveXInvokeKind.PropertySet);
                }
                ocx.AxisScalePreChar = value;
            }
        }

        [DispId(26)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short AxisScaleSize
        {
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("AxisScaleSize", ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AxisScaleSize;
            }
            set
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("AxisScaleSize", ActiveXInvokeKind.PropertySet);
                }
                ocx.AxisScaleSize = value;
            }
        }

        /// <summary>
        /// Zero and negative shorts are forwarded like any other value, because the wrapper does
        /// not treat 0 specially.
        /// </summary>
        [DispId(27)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short AxisScaleSkip
        {
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("AxisScaleSkip", ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AxisScaleSkip;
            }
            set
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("AxisScaleSkip", ActiveXInvokeKind.PropertySet);
                }
                ocx.AxisScaleSkip = value;
            }
        }

        /// <summary>
        /// AxisDecimalSeparator and AxisThousandsSeparator are set independently, so nothing here
        /// stops both being given the same string.
        /// </summary>
        [DispId(121)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string AxisThousandsSeparator
        {
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("AxisThousandsSeparator", ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AxisThousandsSeparator;
            }
            set
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("AxisThousandsSeparator", ActiveXInvokeKind.PropertySet);
                }
                ocx.AxisThousandsSeparator = value;
            }
        }

        /// <summary>
        /// AxisTickLine (id 122) and AxisTicks (id 28) are distinct control properties even though
        /// they sit next to each other here.
        /// </summary>
        [DispId(122)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool AxisTickLine
        {
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("AxisTickLine", ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AxisTickLine;
            }
            set
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("AxisTickLine", ActiveXInvokeKind.PropertySet);
                }
                ocx.AxisTickLine = value;
            }
        }

        [DispId(28)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool AxisTicks
        {
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("AxisTicks", ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AxisTicks;
            }
            set
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("AxisTicks", ActiveXInvokeKind.PropertySet);
                }
                ocx.AxisTicks = value;
            }
        }

        /// <summary>
        /// The getter asks the control each time rather than returning the last value written, so
        /// it reports whatever text the control currently holds.
        /// </summary>
        [DispId(29)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string AxisTitle
        {
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("AxisTitle", ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AxisTitle;
            }
            set
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("AxisTitle", ActiveXInvokeKind.PropertySet);
                }
                ocx.AxisTitle = value;
            }
        }

        [DispId(30)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [ComAliasName("System.UInt32")]
        public virtual global::System.Drawing.Color AxisTitleBackColor
        {
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("AxisTitleBackColor", ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(ocx.AxisTitleBackColor);
            }
            set
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("AxisTitleBackColor", ActiveXInvokeKind.PropertySet);
                }
                // A system colour such as SystemColors.Window is converted to the OLE
                // system-colour form rather than to its current RGB bytes.
                ocx.AxisTitleBackColor = GetOleColorFromColor(value);
            }
        }

        [DispId(31)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [ComAliasName("System.UInt32")]
        public virtual global::System.Drawing.Color AxisTitleColor
        {
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("AxisTitleColor", ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(ocx.AxisTitleColor);
            }
            set
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("AxisTitleColor", ActiveXInvokeKind.PropertySet);
                }
                ocx.AxisTitleColor = GetOleColorFromColor(value);
            }
        }

        /// <summary>
        /// Like AxisScaleFont, this property exchanges a short with no font conversion in the
        /// wrapper.
        /// </summary>
        [DispId(32)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short AxisTitleFont
        {
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("AxisTitleFont", ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AxisTitleFont;
            }
            set
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("AxisTitleFont", ActiveXInvokeKind.PropertySet);
                }
                ocx.AxisTitleFont = value;
            }
        }

        /// <summary>
        /// DispId -501 is the standard OLE BackColor dispatch id. That is why this member overrides
        /// the Control property instead of adding a new one, and why it is left Browsable while the
        /// other properties are hidden from serialization.
        /// </summary>
        [ComAliasName("System.UInt32")]
        [DispId(-501)]
        [Browsable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override global::System.Drawing.Color BackColor
        {
            // BackColor is an override, so Windows Forms code that reads Control.BackColor through
            // a base reference lands here as well.
            get
            {
                // BackColor is the only property that does not throw on a missing instance. It
                // reads from the ActiveX object only while PropsValid() holds, and otherwise
                // returns the value kept by the base control, so the designer and early layout
                // code can still read it.
                if (ocx != null && PropsValid())
                {
                    // The control is consulted only in this branch. When PropsValid() is false,
                    // its colour is not read even if ocx is set.
                    return GetColorFromOleColor(ocx.BackColor);
                }
                // This fallback keeps the getter usable at design time and while the instance is
                // being created or torn down.
                return base.BackColor;
            }
            // Because the base value is always updated first, a later read that falls back to
            // base.BackColor returns the last colour set through this property, even if the
            // ActiveX object was never reached.
            set
            {
                // The value is stored on the base control first, so it is kept even when no
                // ActiveX instance exists yet. It is forwarded only when one does. Unlike the
                // other properties, this setter never throws on a null ocx.
                base.BackColor = value;
                // Without this null check, setting BackColor before the ActiveX object exists
                // would fail. The value stored on the base control covers that period.
                if (ocx != null)
                {
                    // The same conversion as the other colour setters applies here, so the alpha
                    // byte of the value does not reach the control, although base.BackColor
                    // received the full Color.
                    ocx.BackColor = GetOleColorFromColor(value);
                }
            }
        }

        /// <summary>
        /// Column is a plain short forward like the other numeric properties, with the same null
        /// guard and 16-bit range.
        /// </summary>
        [DispId(33)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short Column
        {
            get
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("Column", ActiveXInvokeKind.PropertyGet);
                }
                return ocx.Column;
            }
            set
            {
                if (ocx == null)
                {
                    throw new InvalidActiveXStateException("Column", ActiveXInvokeKind.PropertySet);
                }
                // A property added after this one needs its own DispId from the control's type
                // library and the same null guard in both accessors to behave like the rest.
                ocx.Column = value;
            }
        }
    }
}
