/*
 * Hosts a COM ActiveX control, named by the class ID passed to AxHost, as a Windows Forms control
 * and forwards its properties, methods and events. Once AxHost has created the COM object it calls
 * AttachInterfaces, which casts the object to ICortona and stores it in ocx. After that, each
 * property and method passes straight to ocx, and each one throws InvalidActiveXStateException
 * while ocx is null, except BackColor and Enabled, which fall back to the inherited Control
 * values. Events travel the other way: CreateSink connects an AxCortonaEventMulticaster to the
 * control's _CortonaEvents connection point, and the internal Raise methods hand each incoming
 * event to the delegates that callers attach through the public event accessors. DetachSink later
 * breaks that connection through the cookie saved in CreateSink.
 */
namespace AxCortonaVRMLClientLibrary
{
    using System;
    using System.Drawing;
    using System.ComponentModel;
    using System.Windows.Forms;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;

    /// <summary>
    /// DefaultProperty and DefaultEvent tell the Windows Forms designer which member to select
    /// first in the property grid and which event a double-click on the control creates a handler
    /// for. DesignTimeVisible lets the control appear on design surfaces. The class ID in
    /// ClsidAttribute is the same string the constructor passes to AxHost.
    /// </summary>
    [DefaultProperty("Scene"), DefaultEvent("OnMouseEnter")]
    [ClsidAttribute("{86a88967-7a20-11d2-8eda-00600818edb1}")]
    [DesignTimeVisible(true)]
    public class AxCortona : System.Windows.Forms.AxHost
    {
        /// <summary>
        /// Typed interface to the live COM object. It is null until AttachInterfaces succeeds, and
        /// it stays null if that cast fails. Every forwarding member tests it first, so using the
        /// wrapper too early gives an InvalidActiveXStateException naming the member rather than a
        /// NullReferenceException.
        /// </summary>
        private CortonaVRMLClientLibrary.ICortona ocx;
        /// <summary>
        /// Sink object that receives the COM control's outgoing events. CreateSink builds it with a
        /// reference back to this control.
        /// </summary>
        private AxCortonaEventMulticaster eventMulticaster;
        /// <summary>
        /// Handle for the connection between the COM event source and eventMulticaster; DetachSink
        /// disconnects through it. It remains null if CreateSink threw before it was assigned.
        /// </summary>
        private AxHost.ConnectionPointCookie cookie;
        /// <summary>
        /// Backing delegates for the public events declared further down, one per event. Each
        /// starts null, which means no subscribers. The add and remove accessors replace the field
        /// with a new combined delegate rather than changing it in place, and the matching Raise
        /// method invokes whatever the field holds at that moment.
        /// </summary>
        private _CortonaEvents_OnMouseWheelEventHandler OnMouseWheelEvent;
        private _CortonaEvents_OnCameraMoveEventHandler OnCameraMoveEvent;
        private _CortonaEvents_OnKeyUpEventHandler OnKeyUpEvent;
        private _CortonaEvents_OnKeyDownEventHandler OnKeyDownEvent;
        private _CortonaEvents_OnFrameRateMeasuredEventHandler OnFrameRateMeasuredEvent;
        private _CortonaEvents_OnDropEventHandler OnDropEvent;
        private _CortonaEvents_OnDragEventHandler OnDragEvent;
        /// <summary>
        /// The fields typed as plain EventHandler back events that carry only an EventArgs and no
        /// event-specific data; the rest use delegate types from the Cortona event interface.
        /// </summary>
        private EventHandler OnSceneUnloadedEvent;
        private _CortonaEvents_OnAnchorEventHandler OnAnchorEvent;
        private _CortonaEvents_OnSceneLoadedEventHandler OnSceneLoadedEvent;
        private _CortonaEvents_OnEventOutEventHandler OnEventOutEvent;
        private EventHandler OnMouseOutEvent;
        private EventHandler OnMouseEnterEvent;
        private _CortonaEvents_MouseUpEventHandler MouseUpEventEvent;
        private _CortonaEvents_MouseDownEventHandler MouseDownEventEvent;
        private _CortonaEvents_MouseMoveEventHandler MouseMoveEventEvent;
        private EventHandler DblClickEvent;
        private EventHandler ClickEventEvent;

        /// <summary>
        /// Passes the class ID to AxHost and does nothing else. The COM object does not exist yet
        /// at this point, so ocx cannot be touched here; AxHost creates the object later and then
        /// calls AttachInterfaces.
        /// </summary>
        public AxCortona() : 
                base("86a88967-7a20-11d2-8eda-00600818edb1")
        {
        }

        /// <summary>
        /// DispId -501 is the stock dispatch ID for a back color. ComAliasName records that the COM
        /// side holds the color as an unsigned 32-bit OLE color, which is why both accessors
        /// convert between that form and System.Drawing.Color.
        /// </summary>
        [Browsable(true), ComAliasName("System.UInt32"), DispId(-501), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override System.Drawing.Color BackColor
        {
            get
            {
                // The control is read only when it exists and AxHost reports that its properties
                // are valid. In every other case the getter returns the color stored in the
                // Control base, so reading BackColor never throws, unlike most members here.
                if (((this.ocx != null) && base.PropsValid()))
                {
                    // GetColorFromOleColor unpacks the OLE color, where red sits in the lowest
                    // byte. For example, a value of 0x000000FF comes back as an opaque color with
                    // R=255, G=0, B=0.
                    return GetColorFromOleColor(this.ocx.BackColor);
                }
                return base.BackColor;
            }
            set
            {
                // The base value is written first, so the Control side keeps the color even when
                // ocx is still null. That stored value is what the getter falls back to later.
                base.BackColor = value;
                // Unlike the getter, this check does not consult PropsValid, so the color reaches
                // the COM control as soon as ocx is set.
                if ((this.ocx != null))
                {
                    // GetOleColorFromColor reverses the conversion used in the getter, packing R,
                    // G and B into the OLE color layout.
                    this.ocx.BackColor = GetOleColorFromColor(value);
                }
            }
        }

        /// <summary>
        /// Stock Appearance dispatch ID. Unlike BackColor, this property has no fallback value:
        /// both accessors throw while ocx is null.
        /// </summary>
        [DispId(-520), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual int Appearance
        {
            get
            {
                if ((this.ocx == null))
                {
                    // The exception carries the member name and whether a get, a set or a method
                    // call was attempted. Every guard in this class follows the same pattern.
                    throw new AxHost.InvalidActiveXStateException("Appearance", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Appearance;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Appearance", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Appearance = value;
            }
        }

        /// <summary>
        /// Stock ready-state dispatch ID. The wrapper exposes both get and set and forwards the int
        /// unchanged, without checking its range.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(-525)]
        public virtual int ReadyState
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ReadyState", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ReadyState;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ReadyState", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ReadyState = value;
            }
        }

        /// <summary>
        /// Browsable(false) hides Enabled from the property grid. Only the getter is overridden, so
        /// assignments still go through the inherited Control setter and do not reach ocx through
        /// this property.
        /// </summary>
        [DispId(-514), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override bool Enabled
        {
            get
            {
                // As with BackColor, the COM value is used only when the control exists and its
                // properties are valid; otherwise the Control base answers.
                if (((this.ocx != null) && base.PropsValid()))
                {
                    return this.ocx.Enabled;
                }
                return base.Enabled;
            }
        }

        /// <summary>
        /// DispId 0 is the COM default member. Late-bound callers asking for the object's value
        /// therefore get this property, and it is also the designer's DefaultProperty.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(0)]
        public virtual string Scene
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Scene", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Scene;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Scene", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The string is forwarded exactly as given, null or empty included. Any validation
                // or loading that follows is done by the COM control, not here.
                this.ocx.Scene = value;
            }
        }

        /// <summary>
        /// Browsable(false) keeps this string out of the property grid, although code can still
        /// read and write it. It has its own dispatch entry, separate from Scene.
        /// </summary>
        [DispId(1), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string SRC
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("SRC", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.SRC;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("SRC", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.SRC = value;
            }
        }

        /// <summary>
        /// Typed as object, so whatever the COM control returns passes through untouched, and
        /// callers must cast it themselves. Values assigned go to the control without any
        /// conversion.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(2)]
        public virtual object Engine
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Engine", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Engine;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Engine", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Engine = value;
            }
        }

        /// <summary>
        /// A plain int forwarded both ways. No range is enforced here, so any bounds come from the
        /// COM control.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(3)]
        public virtual int SlowMode
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("SlowMode", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.SlowMode;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("SlowMode", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.SlowMode = value;
            }
        }

        /// <summary>
        /// Boolean forwarded unchanged in both directions, like the other bool properties below.
        /// The wrapper keeps no copy, so every read asks the control afresh.
        /// </summary>
        [DispId(4), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool Freeze
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Freeze", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Freeze;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Freeze", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Freeze = value;
            }
        }

        /// <summary>
        /// Read and written on the control directly. Because nothing is cached, a handler that sets
        /// it and code that reads it afterwards always see the control's current value.
        /// </summary>
        [DispId(5), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool EventProcessed
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("EventProcessed", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.EventProcessed;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("EventProcessed", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.EventProcessed = value;
            }
        }

        /// <summary>
        /// Boolean pass-through. Hidden from designer serialization like almost every property
        /// here, so a value set in the designer is not written into generated form code.
        /// </summary>
        [DispId(6), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool Collider
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Collider", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Collider;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Collider", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Collider = value;
            }
        }

        /// <summary>
        /// Boolean forwarded to the control with the same null guard as the surrounding members.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(7)]
        public virtual bool HeadLight
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("HeadLight", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.HeadLight;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("HeadLight", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.HeadLight = value;
            }
        }

        /// <summary>
        /// Declared as short to match the COM signature, so a caller holding an int must cast it
        /// and values outside the 16-bit range cannot be passed at all.
        /// </summary>
        [DispId(8), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short NavigationMode
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("NavigationMode", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.NavigationMode;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("NavigationMode", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.NavigationMode = value;
            }
        }

        /// <summary>
        /// A 16-bit value forwarded without translation; its meaning is defined by the COM control.
        /// </summary>
        [DispId(9), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short NavigationBar
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("NavigationBar", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.NavigationBar;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("NavigationBar", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.NavigationBar = value;
            }
        }

        /// <summary>
        /// Boolean pass-through with no local state.
        /// </summary>
        [DispId(10), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool AnimateViewpoints
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("AnimateViewpoints", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.AnimateViewpoints;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("AnimateViewpoints", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.AnimateViewpoints = value;
            }
        }

        /// <summary>
        /// Exposed under the same name as on the COM interface. The int passes through unchanged.
        /// </summary>
        [DispId(11), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual int viewpoint_transition_mode
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("viewpoint_transition_mode", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.viewpoint_transition_mode;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("viewpoint_transition_mode", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.viewpoint_transition_mode = value;
            }
        }

        /// <summary>
        /// Boolean pass-through; the name matches the interface member it forwards to.
        /// </summary>
        [DispId(12), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool show_hidden_viewpoints
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("show_hidden_viewpoints", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.show_hidden_viewpoints;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("show_hidden_viewpoints", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.show_hidden_viewpoints = value;
            }
        }

        /// <summary>
        /// A 16-bit value forwarded both ways, like NavigationMode.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(13)]
        public virtual short ConsoleMode
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ConsoleMode", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ConsoleMode;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ConsoleMode", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ConsoleMode = value;
            }
        }

        /// <summary>
        /// A plain int with no local range check.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(14)]
        public virtual int TravelSpeed
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("TravelSpeed", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TravelSpeed;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("TravelSpeed", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TravelSpeed = value;
            }
        }

        /// <summary>
        /// Typed as object, so the control's value is returned as is and assignments are not
        /// converted.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(15)]
        public virtual object browser
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("browser", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.browser;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("browser", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.browser = value;
            }
        }

        /// <summary>
        /// Boolean pass-through with the standard null guard.
        /// </summary>
        [DispId(16), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool ShowFps
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ShowFps", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ShowFps;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ShowFps", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ShowFps = value;
            }
        }

        /// <summary>
        /// Boolean pass-through; the name matches the COM member.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(17)]
        public virtual bool showRenderingTime
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("showRenderingTime", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.showRenderingTime;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("showRenderingTime", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.showRenderingTime = value;
            }
        }

        /// <summary>
        /// Boolean pass-through.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(18)]
        public virtual bool ShowProgress
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ShowProgress", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ShowProgress;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ShowProgress", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ShowProgress = value;
            }
        }

        /// <summary>
        /// Boolean pass-through. Any effect it has on loading depends on the control reading it,
        /// not on anything in this wrapper.
        /// </summary>
        [DispId(19), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool WaitForAllResources
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("WaitForAllResources", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.WaitForAllResources;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("WaitForAllResources", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.WaitForAllResources = value;
            }
        }

        /// <summary>
        /// String forwarded both ways; null and empty strings reach the control as given.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(20)]
        public virtual string RendererName
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("RendererName", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.RendererName;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("RendererName", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.RendererName = value;
            }
        }

        /// <summary>
        /// An int forwarded unchanged; the wrapper does not compare it against
        /// SupportedRendererHints.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(21)]
        public virtual int RendererHints
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("RendererHints", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.RendererHints;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("RendererHints", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.RendererHints = value;
            }
        }

        /// <summary>
        /// Read and write are both exposed and forwarded unchanged.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(22)]
        public virtual int SupportedRendererHints
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("SupportedRendererHints", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.SupportedRendererHints;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("SupportedRendererHints", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.SupportedRendererHints = value;
            }
        }

        /// <summary>
        /// Boolean pass-through.
        /// </summary>
        [DispId(23), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool ShowLogo
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ShowLogo", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ShowLogo;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ShowLogo", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ShowLogo = value;
            }
        }

        /// <summary>
        /// Exposes the COM member named ContextMenu under this name. A property called ContextMenu
        /// here would hide the inherited Control.ContextMenu, which has a different type. The value
        /// is a bool, not a menu object.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(24)]
        public virtual bool CtlContextMenu
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("CtlContextMenu", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ContextMenu;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("CtlContextMenu", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ContextMenu = value;
            }
        }

        /// <summary>
        /// Read-only: there is no setter, so assigning to it does not compile. The int comes
        /// straight from the control.
        /// </summary>
        [DispId(25), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual int address
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("address", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.address;
            }
        }

        /// <summary>
        /// String forwarded both ways with no normalisation.
        /// </summary>
        [DispId(26), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string baseURL
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("baseURL", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.baseURL;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("baseURL", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.baseURL = value;
            }
        }

        /// <summary>
        /// A string, not a Color. Unlike BackColor, it goes to the control without any conversion
        /// and has no fallback. It is hidden from the property grid.
        /// </summary>
        [DispId(27), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string VRML_BACKGROUND_COLOR
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("VRML_BACKGROUND_COLOR", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.VRML_BACKGROUND_COLOR;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("VRML_BACKGROUND_COLOR", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.VRML_BACKGROUND_COLOR = value;
            }
        }

        /// <summary>
        /// String pass-through, hidden from the property grid like the property above.
        /// </summary>
        [DispId(28), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string VRML_DASHBOARD
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("VRML_DASHBOARD", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.VRML_DASHBOARD;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("VRML_DASHBOARD", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.VRML_DASHBOARD = value;
            }
        }

        /// <summary>
        /// A 16-bit value forwarded both ways.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(29)]
        public virtual short ColliderMode
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ColliderMode", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ColliderMode;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ColliderMode", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ColliderMode = value;
            }
        }

        /// <summary>
        /// Typed as object. The getter returns the COM value as is, and the setter uses a different
        /// interface member from the other properties.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(30)]
        public virtual object Mask
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Mask", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Mask;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Mask", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // Writes through let_Mask, the by-value put accessor of the COM property, rather
                // than the Mask property setter. Callers of this wrapper still just assign Mask.
                this.ocx.let_Mask(value);
            }
        }

        /// <summary>
        /// Boolean pass-through; the wrapper does no drag-and-drop handling of its own.
        /// </summary>
        [DispId(31), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool LoadDroppedScene
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("LoadDroppedScene", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.LoadDroppedScene;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("LoadDroppedScene", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.LoadDroppedScene = value;
            }
        }

        /// <summary>
        /// Declared as short rather than bool, so callers pass a 16-bit value even though the name
        /// reads like a flag.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(32)]
        public virtual short MuteSound
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("MuteSound", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.MuteSound;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("MuteSound", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.MuteSound = value;
            }
        }

        /// <summary>
        /// A 16-bit value forwarded unchanged.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(33)]
        public virtual short CpuLoading
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("CpuLoading", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.CpuLoading;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("CpuLoading", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.CpuLoading = value;
            }
        }

        /// <summary>
        /// Read-only int taken from the control on each access; it has no setter.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(34)]
        public virtual int SupportedRendererOptimization
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("SupportedRendererOptimization", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.SupportedRendererOptimization;
            }
        }

        /// <summary>
        /// Read and write of an int, forwarded unchanged. It is not checked against
        /// SupportedRendererOptimization here.
        /// </summary>
        [DispId(35), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual int RendererOptimization
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("RendererOptimization", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.RendererOptimization;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("RendererOptimization", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.RendererOptimization = value;
            }
        }

        /// <summary>
        /// Read-only and hidden from the property grid. It returns the library's Renderers object
        /// directly, so callers work with the COM collection itself.
        /// </summary>
        [DispId(36), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public virtual CortonaVRMLClientLibrary.Renderers Renderers
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Renderers", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Renderers;
            }
        }

        /// <summary>
        /// Read and write of the library's Renderer object, hidden from the property grid. The same
        /// object reference is passed to and from the control.
        /// </summary>
        [DispId(37), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public virtual CortonaVRMLClientLibrary.Renderer Renderer
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Renderer", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Renderer;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Renderer", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Renderer = value;
            }
        }

        /// <summary>
        /// Read-only and returns the library's DisplayModes object without wrapping it.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(38), Browsable(false)]
        public virtual CortonaVRMLClientLibrary.DisplayModes DisplayModes
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("DisplayModes", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.DisplayModes;
            }
        }

        /// <summary>
        /// Read and write of a DisplayMode object, passed to and from the control unchanged.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), DispId(39)]
        public virtual CortonaVRMLClientLibrary.DisplayMode DisplayMode
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("DisplayMode", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.DisplayMode;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("DisplayMode", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.DisplayMode = value;
            }
        }

        /// <summary>
        /// Read-only float fetched from the control on every access, so two reads can differ.
        /// </summary>
        [DispId(40), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual float FrameRate
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FrameRate", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.FrameRate;
            }
        }

        /// <summary>
        /// String forwarded both ways.
        /// </summary>
        [DispId(41), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string Skin
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Skin", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Skin;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Skin", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Skin = value;
            }
        }

        /// <summary>
        /// Stock picture dispatch ID, read-only. The COM side holds a stdole IPictureDisp, which is
        /// why the getter converts it.
        /// </summary>
        [ComAliasName("stdole.IPictureDisp"), DispId(-523), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual System.Drawing.Image Picture
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Picture", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // GetPictureFromIPicture converts the COM picture into a System.Drawing.Image, so
                // callers receive a managed image rather than the COM interface.
                return GetPictureFromIPicture(this.ocx.Picture);
            }
        }

        /// <summary>
        /// Read-only string from the control; no setter.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(42)]
        public virtual string SupportedNavigationStyles
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("SupportedNavigationStyles", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.SupportedNavigationStyles;
            }
        }

        /// <summary>
        /// String forwarded both ways. It is not checked against SupportedNavigationStyles before
        /// it is sent.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(43)]
        public virtual string NavigationStyle
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("NavigationStyle", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.NavigationStyle;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("NavigationStyle", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.NavigationStyle = value;
            }
        }

        /// <summary>
        /// Read-only string from the control.
        /// </summary>
        [DispId(44), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string SupportedNavigationTypes
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("SupportedNavigationTypes", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.SupportedNavigationTypes;
            }
        }

        /// <summary>
        /// String forwarded both ways; no check against SupportedNavigationTypes happens here.
        /// </summary>
        [DispId(45), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string NavigationType
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("NavigationType", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.NavigationType;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("NavigationType", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.NavigationType = value;
            }
        }

        /// <summary>
        /// An int forwarded unchanged in both directions.
        /// </summary>
        [DispId(46), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual int InputDevices
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("InputDevices", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.InputDevices;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("InputDevices", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.InputDevices = value;
            }
        }

        /// <summary>
        /// Typed as object and passed through without conversion in either direction.
        /// </summary>
        [DispId(47), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual object License
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("License", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.License;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("License", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.License = value;
            }
        }

        /// <summary>
        /// An int forwarded with no local bounds.
        /// </summary>
        [DispId(48), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual int RendererMaxTextureSize
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("RendererMaxTextureSize", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.RendererMaxTextureSize;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("RendererMaxTextureSize", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.RendererMaxTextureSize = value;
            }
        }

        /// <summary>
        /// Boolean pass-through.
        /// </summary>
        [DispId(49), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool OldStyleProtos
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("OldStyleProtos", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.OldStyleProtos;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("OldStyleProtos", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.OldStyleProtos = value;
            }
        }

        /// <summary>
        /// Read-only string returned by the control.
        /// </summary>
        [DispId(53), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string Version
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Version", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Version;
            }
        }

        /// <summary>
        /// Boolean pass-through, the last of the forwarded properties.
        /// </summary>
        [DispId(54), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool PixelBufferAccess
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("PixelBufferAccess", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.PixelBufferAccess;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("PixelBufferAccess", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.PixelBufferAccess = value;
            }
        }

        /// <summary>
        /// Every public event below uses this same pattern. Synchronized makes each accessor lock
        /// on this instance, so concurrent subscribe and unsubscribe calls cannot overwrite each
        /// other's change to the field. Delegate.Combine appends: adding handler A and then B gives
        /// an invocation list of A then B. Delegate.Remove takes out the last matching entry and
        /// returns the list unchanged if the handler was never added. Removing the only handler
        /// leaves null, which the Raise method treats as having no subscribers.
        /// </summary>
        public event _CortonaEvents_OnMouseWheelEventHandler OnMouseWheel
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                // Combining with a null field simply returns the new handler, so the first
                // subscription needs no special case.
                this.OnMouseWheelEvent = (_CortonaEvents_OnMouseWheelEventHandler)System.Delegate.Combine(this.OnMouseWheelEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.OnMouseWheelEvent = (_CortonaEvents_OnMouseWheelEventHandler)System.Delegate.Remove(this.OnMouseWheelEvent, value);
            }
        }

        /// <summary>
        /// Same add and remove pattern; RaiseOnOnCameraMove delivers to these subscribers.
        /// </summary>
        public event _CortonaEvents_OnCameraMoveEventHandler OnCameraMove
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.OnCameraMoveEvent = (_CortonaEvents_OnCameraMoveEventHandler)System.Delegate.Combine(this.OnCameraMoveEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.OnCameraMoveEvent = (_CortonaEvents_OnCameraMoveEventHandler)System.Delegate.Remove(this.OnCameraMoveEvent, value);
            }
        }

        /// <summary>
        /// Same pattern; fed by RaiseOnOnKeyUp. This is a separate event from the inherited
        /// Control.KeyUp.
        /// </summary>
        public event _CortonaEvents_OnKeyUpEventHandler OnKeyUp
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.OnKeyUpEvent = (_CortonaEvents_OnKeyUpEventHandler)System.Delegate.Combine(this.OnKeyUpEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.OnKeyUpEvent = (_CortonaEvents_OnKeyUpEventHandler)System.Delegate.Remove(this.OnKeyUpEvent, value);
            }
        }

        /// <summary>
        /// Same pattern; fed by RaiseOnOnKeyDown and separate from Control.KeyDown.
        /// </summary>
        public event _CortonaEvents_OnKeyDownEventHandler OnKeyDown
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.OnKeyDownEvent = (_CortonaEvents_OnKeyDownEventHandler)System.Delegate.Combine(this.OnKeyDownEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.OnKeyDownEvent = (_CortonaEvents_OnKeyDownEventHandler)System.Delegate.Remove(this.OnKeyDownEvent, value);
            }
        }

        /// <summary>
        /// Same pattern; fed by RaiseOnOnFrameRateMeasured.
        /// </summary>
        public event _CortonaEvents_OnFrameRateMeasuredEventHandler OnFrameRateMeasured
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.OnFrameRateMeasuredEvent = (_CortonaEvents_OnFrameRateMeasuredEventHandler)System.Delegate.Combine(this.OnFrameRateMeasuredEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.OnFrameRateMeasuredEvent = (_CortonaEvents_OnFrameRateMeasuredEventHandler)System.Delegate.Remove(this.OnFrameRateMeasuredEvent, value);
            }
        }

        /// <summary>
        /// Same pattern; fed by RaiseOnOnDrop.
        /// </summary>
        public event _CortonaEvents_OnDropEventHandler OnDrop
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.OnDropEvent = (_CortonaEvents_OnDropEventHandler)System.Delegate.Combine(this.OnDropEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.OnDropEvent = (_CortonaEvents_OnDropEventHandler)System.Delegate.Remove(this.OnDropEvent, value);
            }
        }

        /// <summary>
        /// Same pattern; fed by RaiseOnOnDrag.
        /// </summary>
        public event _CortonaEvents_OnDragEventHandler OnDrag
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.OnDragEvent = (_CortonaEvents_OnDragEventHandler)System.Delegate.Combine(this.OnDragEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.OnDragEvent = (_CortonaEvents_OnDragEventHandler)System.Delegate.Remove(this.OnDragEvent, value);
            }
        }

        /// <summary>
        /// A plain EventHandler event with no payload beyond EventArgs; fed by
        /// RaiseOnOnSceneUnloaded.
        /// </summary>
        public event EventHandler OnSceneUnloaded
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.OnSceneUnloadedEvent = (EventHandler)System.Delegate.Combine(this.OnSceneUnloadedEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.OnSceneUnloadedEvent = (EventHandler)System.Delegate.Remove(this.OnSceneUnloadedEvent, value);
            }
        }

        /// <summary>
        /// Same pattern; fed by RaiseOnOnAnchor.
        /// </summary>
        public event _CortonaEvents_OnAnchorEventHandler OnAnchor
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.OnAnchorEvent = (_CortonaEvents_OnAnchorEventHandler)System.Delegate.Combine(this.OnAnchorEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.OnAnchorEvent = (_CortonaEvents_OnAnchorEventHandler)System.Delegate.Remove(this.OnAnchorEvent, value);
            }
        }

        /// <summary>
        /// Same pattern; fed by RaiseOnOnSceneLoaded.
        /// </summary>
        public event _CortonaEvents_OnSceneLoadedEventHandler OnSceneLoaded
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.OnSceneLoadedEvent = (_CortonaEvents_OnSceneLoadedEventHandler)System.Delegate.Combine(this.OnSceneLoadedEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.OnSceneLoadedEvent = (_CortonaEvents_OnSceneLoadedEventHandler)System.Delegate.Remove(this.OnSceneLoadedEvent, value);
            }
        }

        /// <summary>
        /// Same pattern; fed by RaiseOnOnEventOut.
        /// </summary>
        public event _CortonaEvents_OnEventOutEventHandler OnEventOut
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.OnEventOutEvent = (_CortonaEvents_OnEventOutEventHandler)System.Delegate.Combine(this.OnEventOutEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.OnEventOutEvent = (_CortonaEvents_OnEventOutEventHandler)System.Delegate.Remove(this.OnEventOutEvent, value);
            }
        }

        /// <summary>
        /// A plain EventHandler event; fed by RaiseOnOnMouseOut.
        /// </summary>
        public event EventHandler OnMouseOut
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.OnMouseOutEvent = (EventHandler)System.Delegate.Combine(this.OnMouseOutEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.OnMouseOutEvent = (EventHandler)System.Delegate.Remove(this.OnMouseOutEvent, value);
            }
        }

        /// <summary>
        /// A plain EventHandler event and the class's DefaultEvent; fed by RaiseOnOnMouseEnter.
        /// </summary>
        public event EventHandler OnMouseEnter
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.OnMouseEnterEvent = (EventHandler)System.Delegate.Combine(this.OnMouseEnterEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.OnMouseEnterEvent = (EventHandler)System.Delegate.Remove(this.OnMouseEnterEvent, value);
            }
        }

        /// <summary>
        /// Same pattern; fed by RaiseOnMouseUpEvent. It is distinct from the inherited
        /// Control.MouseUp.
        /// </summary>
        public event _CortonaEvents_MouseUpEventHandler MouseUpEvent
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.MouseUpEventEvent = (_CortonaEvents_MouseUpEventHandler)System.Delegate.Combine(this.MouseUpEventEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.MouseUpEventEvent = (_CortonaEvents_MouseUpEventHandler)System.Delegate.Remove(this.MouseUpEventEvent, value);
            }
        }

        /// <summary>
        /// Same pattern; fed by RaiseOnMouseDownEvent.
        /// </summary>
        public event _CortonaEvents_MouseDownEventHandler MouseDownEvent
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.MouseDownEventEvent = (_CortonaEvents_MouseDownEventHandler)System.Delegate.Combine(this.MouseDownEventEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.MouseDownEventEvent = (_CortonaEvents_MouseDownEventHandler)System.Delegate.Remove(this.MouseDownEventEvent, value);
            }
        }

        /// <summary>
        /// Same pattern; fed by RaiseOnMouseMoveEvent.
        /// </summary>
        public event _CortonaEvents_MouseMoveEventHandler MouseMoveEvent
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.MouseMoveEventEvent = (_CortonaEvents_MouseMoveEventHandler)System.Delegate.Combine(this.MouseMoveEventEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.MouseMoveEventEvent = (_CortonaEvents_MouseMoveEventHandler)System.Delegate.Remove(this.MouseMoveEventEvent, value);
            }
        }

        /// <summary>
        /// A plain EventHandler event; fed by RaiseOnDblClick.
        /// </summary>
        public event EventHandler DblClick
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.DblClickEvent = (EventHandler)System.Delegate.Combine(this.DblClickEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.DblClickEvent = (EventHandler)System.Delegate.Remove(this.DblClickEvent, value);
            }
        }

        /// <summary>
        /// A plain EventHandler event; fed by RaiseOnClickEvent and distinct from the inherited
        /// Control.Click.
        /// </summary>
        public event EventHandler ClickEvent
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.ClickEventEvent = (EventHandler)System.Delegate.Combine(this.ClickEventEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.ClickEventEvent = (EventHandler)System.Delegate.Remove(this.ClickEventEvent, value);
            }
        }

        /// <summary>
        /// Sends the command string to the COM control unchanged. The guard reports MethodInvoke
        /// rather than a property access.
        /// </summary>
        public virtual void uiAction(string command)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("uiAction", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.uiAction(command);
        }

        /// <summary>
        /// Passes the message to the control's trace method. Like the other methods, it throws
        /// while ocx is null instead of ignoring the call.
        /// </summary>
        public virtual void trace(string message)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("trace", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.trace(message);
        }

        /// <summary>
        /// Forwards a parameterless call to the control's Edit method after the usual null guard.
        /// </summary>
        public virtual void Edit()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("Edit", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Edit();
        }

        /// <summary>
        /// Calls the COM control's Refresh. Calling Refresh() on this wrapper runs the inherited
        /// Control method instead, which only repaints the host window.
        /// </summary>
        public virtual void CtlRefresh()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("CtlRefresh", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Refresh();
        }

        /// <summary>
        /// AxHost calls this to hook up events. The multicaster is built first so the sink object
        /// exists before the connection is made. The try/catch swallows every failure, such as a
        /// missing connection point or a null ocx. When that happens no COM events ever arrive, no
        /// error is shown, and cookie may stay null while eventMulticaster is set.
        /// </summary>
        protected override void CreateSink()
        {
            try
            {
                this.eventMulticaster = new AxCortonaEventMulticaster(this);
                // ConnectionPointCookie finds the control's connection point for the
                // _CortonaEvents interface and registers the multicaster with it. Because it uses
                // ocx, it can only succeed after AttachInterfaces has stored the interface.
                this.cookie = new AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(CortonaVRMLClientLibrary._CortonaEvents));
            }
            catch (System.Exception)
            {
            }
        }

        /// <summary>
        /// Disconnects the sink through the saved cookie. If CreateSink failed and cookie is null,
        /// the resulting exception is caught along with any other, so teardown always continues.
        /// Subscribers stay in the delegate fields; they just stop receiving events.
        /// </summary>
        protected override void DetachSink()
        {
            try
            {
                this.cookie.Disconnect();
            }
            catch (System.Exception)
            {
            }
        }

        /// <summary>
        /// AxHost calls this once the COM object exists. GetOcx returns that object, and the cast
        /// to ICortona throws if it does not implement the interface. That exception is swallowed,
        /// leaving ocx null, so every later property or method call reports
        /// InvalidActiveXStateException instead.
        /// </summary>
        protected override void AttachInterfaces()
        {
            try
            {
                this.ocx = ((CortonaVRMLClientLibrary.ICortona)(this.GetOcx()));
            }
            catch (System.Exception)
            {
            }
        }

        /// <summary>
        /// Every Raise method follows this pattern: if anyone has subscribed, the delegate is
        /// called with the sender and event data unchanged. Handlers run in subscription order, and
        /// an exception from one stops the rest and propagates to whoever called this method. They
        /// are internal; the multicaster created in CreateSink is given this instance, which gives
        /// it a path to them.
        /// </summary>
        internal void RaiseOnOnMouseWheel(object sender, _CortonaEvents_OnMouseWheelEvent e)
        {
            if ((this.OnMouseWheelEvent != null))
            {
                this.OnMouseWheelEvent(sender, e);
            }
        }

        /// <summary>
        /// Same null test and invocation for camera-move subscribers.
        /// </summary>
        internal void RaiseOnOnCameraMove(object sender, _CortonaEvents_OnCameraMoveEvent e)
        {
            if ((this.OnCameraMoveEvent != null))
            {
                this.OnCameraMoveEvent(sender, e);
            }
        }

        /// <summary>
        /// Same pattern for key-up subscribers, passing the event object through untouched.
        /// </summary>
        internal void RaiseOnOnKeyUp(object sender, _CortonaEvents_OnKeyUpEvent e)
        {
            if ((this.OnKeyUpEvent != null))
            {
                this.OnKeyUpEvent(sender, e);
            }
        }

        /// <summary>
        /// Same pattern for key-down subscribers.
        /// </summary>
        internal void RaiseOnOnKeyDown(object sender, _CortonaEvents_OnKeyDownEvent e)
        {
            if ((this.OnKeyDownEvent != null))
            {
                this.OnKeyDownEvent(sender, e);
            }
        }

        /// <summary>
        /// Same pattern for frame-rate subscribers.
        /// </summary>
        internal void RaiseOnOnFrameRateMeasured(object sender, _CortonaEvents_OnFrameRateMeasuredEvent e)
        {
            if ((this.OnFrameRateMeasuredEvent != null))
            {
                this.OnFrameRateMeasuredEvent(sender, e);
            }
        }

        /// <summary>
        /// Same pattern for drop subscribers.
        /// </summary>
        internal void RaiseOnOnDrop(object sender, _CortonaEvents_OnDropEvent e)
        {
            if ((this.OnDropEvent != null))
            {
                this.OnDropEvent(sender, e);
            }
        }

        /// <summary>
        /// Same pattern for drag subscribers.
        /// </summary>
        internal void RaiseOnOnDrag(object sender, _CortonaEvents_OnDragEvent e)
        {
            if ((this.OnDragEvent != null))
            {
                this.OnDragEvent(sender, e);
            }
        }

        /// <summary>
        /// Same pattern with plain EventArgs for scene-unloaded subscribers.
        /// </summary>
        internal void RaiseOnOnSceneUnloaded(object sender, EventArgs e)
        {
            if ((this.OnSceneUnloadedEvent != null))
            {
                this.OnSceneUnloadedEvent(sender, e);
            }
        }

        /// <summary>
        /// Same pattern for anchor subscribers.
        /// </summary>
        internal void RaiseOnOnAnchor(object sender, _CortonaEvents_OnAnchorEvent e)
        {
            if ((this.OnAnchorEvent != null))
            {
                this.OnAnchorEvent(sender, e);
            }
        }

        /// <summary>
        /// Same pattern for scene-loaded subscribers.
        /// </summary>
        internal void RaiseOnOnSceneLoaded(object sender, _CortonaEvents_OnSceneLoadedEvent e)
        {
            if ((this.OnSceneLoadedEvent != null))
            {
                this.OnSceneLoadedEvent(sender, e);
            }
        }

        /// <summary>
        /// Same pattern for event-out subscribers.
        /// </summary>
        internal void RaiseOnOnEventOut(object sender, _CortonaEvents_OnEventOutEvent e)
        {
            if ((this.OnEventOutEvent != null))
            {
                this.OnEventOutEvent(sender, e);
            }
        }

        /// <summary>
        /// Same pattern with plain EventArgs for mouse-out subscribers.
        /// </summary>
        internal void RaiseOnOnMouseOut(object sender, EventArgs e)
        {
            if ((this.OnMouseOutEvent != null))
            {
                this.OnMouseOutEvent(sender, e);
            }
        }

        /// <summary>
        /// Same pattern with plain EventArgs for mouse-enter subscribers.
        /// </summary>
        internal void RaiseOnOnMouseEnter(object sender, EventArgs e)
        {
            if ((this.OnMouseEnterEvent != null))
            {
                this.OnMouseEnterEvent(sender, e);
            }
        }

        /// <summary>
        /// Same pattern for MouseUpEvent subscribers.
        /// </summary>
        internal void RaiseOnMouseUpEvent(object sender, _CortonaEvents_MouseUpEvent e)
        {
            if ((this.MouseUpEventEvent != null))
            {
                this.MouseUpEventEvent(sender, e);
            }
        }

        /// <summary>
        /// Same pattern for MouseDownEvent subscribers.
        /// </summary>
        internal void RaiseOnMouseDownEvent(object sender, _CortonaEvents_MouseDownEvent e)
        {
            if ((this.MouseDownEventEvent != null))
            {
                this.MouseDownEventEvent(sender, e);
            }
        }

        /// <summary>
        /// Same pattern for MouseMoveEvent subscribers.
        /// </summary>
        internal void RaiseOnMouseMoveEvent(object sender, _CortonaEvents_MouseMoveEvent e)
        {
            if ((this.MouseMoveEventEvent != null))
            {
                this.MouseMoveEventEvent(sender, e);
            }
        }

        /// <summary>
        /// Same pattern with plain EventArgs for double-click subscribers.
        /// </summary>
        internal void RaiseOnDblClick(object sender, EventArgs e)
        {
            if ((this.DblClickEvent != null))
            {
                this.DblClickEvent(sender, e);
            }
        }

        /// <summary>
        /// Same pattern with plain EventArgs for ClickEvent subscribers, the last of the forwarded
        /// events.
        /// </summary>
        internal void RaiseOnClickEvent(object sender, EventArgs e)
        {
            if ((this.ClickEventEvent != null))
            {
                this.ClickEventEvent(sender, e);
            }
        }
    }
}
