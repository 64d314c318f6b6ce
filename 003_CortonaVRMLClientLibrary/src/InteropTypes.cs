// The viewer's interop declarations that the event sink, the event provider and the
// AxCortona wrapper use: the control's interface, its outgoing event interface and the
// delegates of those events. Only the members that the callers use are declared.
namespace CortonaVRMLClientLibrary {
    using System.Runtime.InteropServices;

    /// <summary>
    /// Unlike the wrapper delegates of the same names, which take a sender and an event object,
    /// these take the raw callback arguments, one delegate per method of _CortonaEvents. The event
    /// provider stores a handler of each type in the matching slot of a new sink helper.
    /// </summary>
    public delegate void _CortonaEvents_OnMouseWheelEventHandler(short button, short shift, int x, int y, short delta);
    /// <summary>
    /// Arguments bind by position, so parameter names here need not match the names used by the
    /// sink that implements the interface.
    /// </summary>
    public delegate void _CortonaEvents_OnCameraMoveEventHandler(int reason);
    public delegate void _CortonaEvents_OnKeyUpEventHandler(short keyCode, short shift);
    public delegate void _CortonaEvents_OnKeyDownEventHandler(short keyCode, short shift);
    public delegate void _CortonaEvents_OnFrameRateMeasuredEventHandler(float frameRate);
    public delegate void _CortonaEvents_OnDropEventHandler(string data, short button, short shift, int x, int y);
    public delegate void _CortonaEvents_OnDragEventHandler(string data, short button, short shift, int x, int y);
    /// <summary>
    /// Events with no arguments have parameterless delegates. The wrapper's sink forwards these as
    /// a fresh EventArgs.
    /// </summary>
    public delegate void _CortonaEvents_OnSceneUnloadedEventHandler();
    /// <summary>
    /// Four strings arrive in this order, and each implementer receives them by position, whatever
    /// names it gives its own parameters.
    /// </summary>
    public delegate void _CortonaEvents_OnAnchorEventHandler(string url, string parameter, string target, string description);
    public delegate void _CortonaEvents_OnSceneLoadedEventHandler(bool success);
    /// <summary>
    /// The value is typed object because its actual type varies by event out; nothing at this level
    /// converts it.
    /// </summary>
    public delegate void _CortonaEvents_OnEventOutEventHandler(object value, string nodeName, string eventName, double timestamp);
    public delegate void _CortonaEvents_OnMouseOutEventHandler();
    public delegate void _CortonaEvents_OnMouseEnterEventHandler();
    public delegate void _CortonaEvents_MouseUpEventHandler(short button, short shift, int x, int y);
    public delegate void _CortonaEvents_MouseDownEventHandler(short button, short shift, int x, int y);
    public delegate void _CortonaEvents_MouseMoveEventHandler(short button, short shift, int x, int y);
    public delegate void _CortonaEvents_DblClickEventHandler();
    public delegate void _CortonaEvents_ClickEventHandler();

    /// <summary>
    /// The provider's Init reads this attribute through typeof(_CortonaEvents).GUID, so it is the
    /// only source of the interface ID that is passed to FindConnectionPoint.
    /// </summary>
    [Guid("fdb8abb0-4362-11d3-9d7c-00a0247a5f3f")]
    public interface _CortonaEvents {
        void OnMouseWheel(short button, short shift, int x, int y, short delta);
        void OnCameraMove(int reason);
        void OnKeyUp(short keyCode, short shift);
        void OnKeyDown(short keyCode, short shift);
        void OnFrameRateMeasured(float frameRate);
        void OnDrop(string data, short button, short shift, int x, int y);
        void OnDrag(string data, short button, short shift, int x, int y);
        void OnSceneUnloaded();
        void OnAnchor(string url, string parameter, string target, string description);
        void OnSceneLoaded(bool success);
        void OnEventOut(object value, string nodeName, string eventName, double timestamp);
        void OnMouseOut();
        void OnMouseEnter();
        /// <summary>
        /// The last five callbacks have no On prefix, and the wrapper routes them through a
        /// differently named set of raise methods.
        /// </summary>
        void MouseUp(short button, short shift, int x, int y);
        void MouseDown(short button, short shift, int x, int y);
        void MouseMove(short button, short shift, int x, int y);
        void DblClick();
        void Click();
    }

    /// <summary>
    /// Implemented by _CortonaEvents_EventProvider, where each add opens its own connection with
    /// its own cookie, and each remove drops one connection whose stored delegate equals the
    /// handler passed in.
    /// </summary>
    public interface _CortonaEvents_Event {
        /// <summary>
        /// A handler must be removed with a delegate equal to the one added (same target and
        /// method); otherwise its connection stays open until the provider is disposed or
        /// finalized.
        /// </summary>
        void add_OnMouseWheel(_CortonaEvents_OnMouseWheelEventHandler handler);
        void remove_OnMouseWheel(_CortonaEvents_OnMouseWheelEventHandler handler);
        void add_OnCameraMove(_CortonaEvents_OnCameraMoveEventHandler handler);
        void remove_OnCameraMove(_CortonaEvents_OnCameraMoveEventHandler handler);
        void add_OnKeyUp(_CortonaEvents_OnKeyUpEventHandler handler);
        void remove_OnKeyUp(_CortonaEvents_OnKeyUpEventHandler handler);
        void add_OnKeyDown(_CortonaEvents_OnKeyDownEventHandler handler);
        void remove_OnKeyDown(_CortonaEvents_OnKeyDownEventHandler handler);
        void add_OnFrameRateMeasured(_CortonaEvents_OnFrameRateMeasuredEventHandler handler);
        void remove_OnFrameRateMeasured(_CortonaEvents_OnFrameRateMeasuredEventHandler handler);
        void add_OnDrop(_CortonaEvents_OnDropEventHandler handler);
        void remove_OnDrop(_CortonaEvents_OnDropEventHandler handler);
        void add_OnDrag(_CortonaEvents_OnDragEventHandler handler);
        void remove_OnDrag(_CortonaEvents_OnDragEventHandler handler);
        void add_OnSceneUnloaded(_CortonaEvents_OnSceneUnloadedEventHandler handler);
        void remove_OnSceneUnloaded(_CortonaEvents_OnSceneUnloadedEventHandler handler);
        void add_OnAnchor(_CortonaEvents_OnAnchorEventHandler handler);
        void remove_OnAnchor(_CortonaEvents_OnAnchorEventHandler handler);
        void add_OnSceneLoaded(_CortonaEvents_OnSceneLoadedEventHandler handler);
        void remove_OnSceneLoaded(_CortonaEvents_OnSceneLoadedEventHandler handler);
        void add_OnEventOut(_CortonaEvents_OnEventOutEventHandler handler);
        void remove_OnEventOut(_CortonaEvents_OnEventOutEventHandler handler);
        void add_OnMouseOut(_CortonaEvents_OnMouseOutEventHandler handler);
        void remove_OnMouseOut(_CortonaEvents_OnMouseOutEventHandler handler);
        void add_OnMouseEnter(_CortonaEvents_OnMouseEnterEventHandler handler);
        void remove_OnMouseEnter(_CortonaEvents_OnMouseEnterEventHandler handler);
        void add_MouseUp(_CortonaEvents_MouseUpEventHandler handler);
        void remove_MouseUp(_CortonaEvents_MouseUpEventHandler handler);
        void add_MouseDown(_CortonaEvents_MouseDownEventHandler handler);
        void remove_MouseDown(_CortonaEvents_MouseDownEventHandler handler);
        void add_MouseMove(_CortonaEvents_MouseMoveEventHandler handler);
        void remove_MouseMove(_CortonaEvents_MouseMoveEventHandler handler);
        void add_DblClick(_CortonaEvents_DblClickEventHandler handler);
        void remove_DblClick(_CortonaEvents_DblClickEventHandler handler);
        void add_Click(_CortonaEvents_ClickEventHandler handler);
        void remove_Click(_CortonaEvents_ClickEventHandler handler);
    }

    /// <summary>
    /// These four interfaces declare no members. They only give types to the Renderers, Renderer,
    /// DisplayModes and DisplayMode properties of ICortona, so callers can hold these values and
    /// pass them back but cannot call anything on them.
    /// </summary>
    public interface Renderer { }

    public interface Renderers { }

    public interface DisplayMode { }

    public interface DisplayModes { }

    /// <summary>
    /// The viewer control's property and method surface. Properties declared with only a getter,
    /// such as Enabled, address, FrameRate, Picture and Version, cannot be assigned through this
    /// interface.
    /// </summary>
    public interface ICortona {
        uint BackColor { get; set; }
        int Appearance { get; set; }
        int ReadyState { get; set; }
        bool Enabled { get; }
        /// <summary>
        /// Scene and SRC are both read-write strings; nothing here shows how one relates to the
        /// other.
        /// </summary>
        string Scene { get; set; }
        string SRC { get; set; }
        object Engine { get; set; }
        int SlowMode { get; set; }
        bool Freeze { get; set; }
        bool EventProcessed { get; set; }
        bool Collider { get; set; }
        bool HeadLight { get; set; }
        short NavigationMode { get; set; }
        short NavigationBar { get; set; }
        bool AnimateViewpoints { get; set; }
        int viewpoint_transition_mode { get; set; }
        bool show_hidden_viewpoints { get; set; }
        short ConsoleMode { get; set; }
        int TravelSpeed { get; set; }
        object browser { get; set; }
        bool ShowFps { get; set; }
        bool showRenderingTime { get; set; }
        bool ShowProgress { get; set; }
        bool WaitForAllResources { get; set; }
        string RendererName { get; set; }
        int RendererHints { get; set; }
        int SupportedRendererHints { get; set; }
        bool ShowLogo { get; set; }
        bool ContextMenu { get; set; }
        int address { get; }
        string baseURL { get; set; }
        string VRML_BACKGROUND_COLOR { get; set; }
        string VRML_DASHBOARD { get; set; }
        short ColliderMode { get; set; }
        /// <summary>
        /// Mask has only a getter, so a new value is set through let_Mask further down.
        /// </summary>
        object Mask { get; }
        bool LoadDroppedScene { get; set; }
        short MuteSound { get; set; }
        short CpuLoading { get; set; }
        int SupportedRendererOptimization { get; }
        int RendererOptimization { get; set; }
        /// <summary>
        /// Renderers and DisplayModes are read-only, while Renderer and DisplayMode can also be
        /// set.
        /// </summary>
        Renderers Renderers { get; }
        Renderer Renderer { get; set; }
        DisplayModes DisplayModes { get; }
        DisplayMode DisplayMode { get; set; }
        float FrameRate { get; }
        string Skin { get; set; }
        object Picture { get; }
        /// <summary>
        /// Each Supported string is read-only and sits beside a settable NavigationStyle or
        /// NavigationType string. Its format is not defined at this level.
        /// </summary>
        string SupportedNavigationStyles { get; }
        string NavigationStyle { get; set; }
        string SupportedNavigationTypes { get; }
        string NavigationType { get; set; }
        int InputDevices { get; set; }
        object License { get; set; }
        int RendererMaxTextureSize { get; set; }
        bool OldStyleProtos { get; set; }
        string Version { get; }
        bool PixelBufferAccess { get; set; }
        /// <summary>
        /// This is the only way to assign Mask through this interface; it takes an untyped object.
        /// </summary>
        void let_Mask(object value);
        /// <summary>
        /// These calls return nothing, so no result or status comes back to the caller through
        /// them.
        /// </summary>
        void uiAction(string command);
        void trace(string message);
        void Edit();
        void Refresh();
    }
}
