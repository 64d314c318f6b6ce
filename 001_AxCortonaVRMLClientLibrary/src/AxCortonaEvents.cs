#pragma warning disable 1591

namespace AxCortonaVRMLClientLibrary {

    /// <summary>
    /// Each delegate pairs the usual sender parameter with one argument class from this file; the
    /// sender is always the AxCortona parent, never the multicaster itself.
    /// </summary>
    public delegate void _CortonaEvents_OnMouseWheelEventHandler(object sender, _CortonaEvents_OnMouseWheelEvent e);

    public delegate void _CortonaEvents_OnCameraMoveEventHandler(object sender, _CortonaEvents_OnCameraMoveEvent e);

    public delegate void _CortonaEvents_OnKeyUpEventHandler(object sender, _CortonaEvents_OnKeyUpEvent e);

    public delegate void _CortonaEvents_OnKeyDownEventHandler(object sender, _CortonaEvents_OnKeyDownEvent e);

    public delegate void _CortonaEvents_OnFrameRateMeasuredEventHandler(object sender, _CortonaEvents_OnFrameRateMeasuredEvent e);

    public delegate void _CortonaEvents_OnDropEventHandler(object sender, _CortonaEvents_OnDropEvent e);

    public delegate void _CortonaEvents_OnDragEventHandler(object sender, _CortonaEvents_OnDragEvent e);

    public delegate void _CortonaEvents_OnAnchorEventHandler(object sender, _CortonaEvents_OnAnchorEvent e);

    public delegate void _CortonaEvents_OnSceneLoadedEventHandler(object sender, _CortonaEvents_OnSceneLoadedEvent e);

    public delegate void _CortonaEvents_OnEventOutEventHandler(object sender, _CortonaEvents_OnEventOutEvent e);

    public delegate void _CortonaEvents_MouseDownEventHandler(object sender, _CortonaEvents_MouseDownEvent e);

    public delegate void _CortonaEvents_MouseMoveEventHandler(object sender, _CortonaEvents_MouseMoveEvent e);

    public delegate void _CortonaEvents_MouseUpEventHandler(object sender, _CortonaEvents_MouseUpEvent e);

    #region _CortonaEvents event classes

    /// <summary>
    /// The argument classes are plain holders with public, writable fields set once in the
    /// constructor; a new instance is built for every callback, so a change made by one handler
    /// does not carry over to the next callback.
    /// </summary>
    public class _CortonaEvents_OnMouseWheelEvent
    {
        
        public short button;
        
        public short shift;
        
        public int x;
        
        public int y;
        
        /// <summary>
        /// Passed on as received from the control; its sign and scale are not checked or normalized
        /// here.
        /// </summary>
        public short delta;
        
        public _CortonaEvents_OnMouseWheelEvent(short button, short shift, int x, int y, short delta)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
            this.delta = delta;
        }
    }

    /// <summary>
    /// The flags value is forwarded unchanged; no bit in it is decoded in this file.
    /// </summary>
    public class _CortonaEvents_OnCameraMoveEvent
    {
        
        public int flags;
        
        public _CortonaEvents_OnCameraMoveEvent(int flags)
        {
            this.flags = flags;
        }
    }

    public class _CortonaEvents_OnKeyUpEvent
    {
        
        public short key;
        
        public short shift;
        
        public _CortonaEvents_OnKeyUpEvent(short key, short shift)
        {
            this.key = key;
            this.shift = shift;
        }
    }

    public class _CortonaEvents_OnKeyDownEvent
    {
        
        public short key;
        
        public short shift;
        
        public _CortonaEvents_OnKeyDownEvent(short key, short shift)
        {
            this.key = key;
            this.shift = shift;
        }
    }

    /// <summary>
    /// Carries the frame rate as a float exactly as the control reported it, with no rounding or
    /// averaging.
    /// </summary>
    public class _CortonaEvents_OnFrameRateMeasuredEvent
    {
        
        public float fps;
        
        public _CortonaEvents_OnFrameRateMeasuredEvent(float fps)
        {
            this.fps = fps;
        }
    }

    /// <summary>
    /// Drop and drag carry the same five fields in the same order, but they stay two separate
    /// classes with separate delegates, so a handler for one cannot be attached to the other.
    /// </summary>
    public class _CortonaEvents_OnDropEvent
    {
        
        /// <summary>
        /// The url reference is stored as given, so it may be null or empty if the control sends
        /// that.
        /// </summary>
        public string url;
        
        public short button;
        
        public short shift;
        
        public int x;
        
        public int y;
        
        public _CortonaEvents_OnDropEvent(string url, short button, short shift, int x, int y)
        {
            this.url = url;
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class _CortonaEvents_OnDragEvent
    {
        
        public string url;
        
        public short button;
        
        public short shift;
        
        public int x;
        
        public int y;
        
        public _CortonaEvents_OnDragEvent(string url, short button, short shift, int x, int y)
        {
            this.url = url;
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    /// <summary>
    /// All four strings are kept in the order the callback gives them; none of them is parsed or
    /// checked here.
    /// </summary>
    public class _CortonaEvents_OnAnchorEvent
    {
        
        public string url;
        
        public string parameter;
        
        public string description;
        
        public string name;
        
        public _CortonaEvents_OnAnchorEvent(string url, string parameter, string description, string name)
        {
            this.url = url;
            this.parameter = parameter;
            this.description = description;
            this.name = name;
        }
    }

    /// <summary>
    /// The flag is forwarded as is; a failed load still raises the event, with success set to
    /// false.
    /// </summary>
    public class _CortonaEvents_OnSceneLoadedEvent
    {
        
        public bool success;
        
        public _CortonaEvents_OnSceneLoadedEvent(bool success)
        {
            this.success = success;
        }
    }

    public class _CortonaEvents_OnEventOutEvent
    {
        
        /// <summary>
        /// Typed as object because the callback can deliver values of any type; handlers must cast
        /// or inspect the value themselves.
        /// </summary>
        public object value;
        
        public string nodeName;
        
        public string eventOutName;
        
        /// <summary>
        /// The timestamp stays a double exactly as received; it is not converted to a DateTime.
        /// </summary>
        public double timeStamp;
        
        public _CortonaEvents_OnEventOutEvent(object value, string nodeName, string eventOutName, double timeStamp)
        {
            this.value = value;
            this.nodeName = nodeName;
            this.eventOutName = eventOutName;
            this.timeStamp = timeStamp;
        }
    }

    /// <summary>
    /// Mouse down, move and up share the same four fields, and unlike the wheel class they carry no
    /// delta.
    /// </summary>
    public class _CortonaEvents_MouseDownEvent
    {
        
        public short button;
        
        public short shift;
        
        public int x;
        
        public int y;
        
        public _CortonaEvents_MouseDownEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class _CortonaEvents_MouseMoveEvent
    {
        
        public short button;
        
        public short shift;
        
        public int x;
        
        public int y;
        
        public _CortonaEvents_MouseMoveEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class _CortonaEvents_MouseUpEvent
    {
        
        public short button;
        
        public short shift;
        
        public int x;
        
        public int y;
        
        public _CortonaEvents_MouseUpEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }
    #endregion

    #region AxCortonaEventMulticaster class
    /// <summary>
    /// Bridges the control's event interface to the AxCortona wrapper; it holds no state of its own
    /// apart from the parent reference, so every callback depends on that parent.
    /// </summary>
    public class AxCortonaEventMulticaster : CortonaVRMLClientLibrary._CortonaEvents
    {

        /// <summary>
        /// Set once in the constructor and never reassigned; if it is null, every callback below
        /// throws a NullReferenceException on its first use.
        /// </summary>
        private AxCortona parent;

        /// <summary>
        /// The constructor does not check parent, so the caller must pass a live AxCortona before
        /// any callback can arrive.
        /// </summary>
        public AxCortonaEventMulticaster(AxCortona parent)
        {
            this.parent = parent;
        }

        public virtual void OnMouseWheel(short button, short shift, int x, int y, short delta)
        {
            // The argument object is built first and then passed on; the parent serves as both the
            // target of the call and the sender, for example a wheel callback with delta 120
            // reaches handlers as sender = parent and e.delta = 120.
            parent.RaiseOnOnMouseWheel(parent, new _CortonaEvents_OnMouseWheelEvent(button, shift, x, y, delta));
        }

        public virtual void OnCameraMove(int flags)
        {
            parent.RaiseOnOnCameraMove(parent, new _CortonaEvents_OnCameraMoveEvent(flags));
        }

        public virtual void OnKeyUp(short key, short shift)
        {
            parent.RaiseOnOnKeyUp(parent, new _CortonaEvents_OnKeyUpEvent(key, shift));
        }

        public virtual void OnKeyDown(short key, short shift)
        {
            parent.RaiseOnOnKeyDown(parent, new _CortonaEvents_OnKeyDownEvent(key, shift));
        }

        public virtual void OnFrameRateMeasured(float fps)
        {
            parent.RaiseOnOnFrameRateMeasured(parent, new _CortonaEvents_OnFrameRateMeasuredEvent(fps));
        }

        public virtual void OnDrop(string url, short button, short shift, int x, int y)
        {
            parent.RaiseOnOnDrop(parent, new _CortonaEvents_OnDropEvent(url, button, shift, x, y));
        }

        public virtual void OnDrag(string url, short button, short shift, int x, int y)
        {
            parent.RaiseOnOnDrag(parent, new _CortonaEvents_OnDragEvent(url, button, shift, x, y));
        }

        /// <summary>
        /// Callbacks without arguments (scene unloaded, mouse out, mouse enter, double click,
        /// click) each allocate a new System.EventArgs rather than one shared instance.
        /// </summary>
        public virtual void OnSceneUnloaded()
        {
            parent.RaiseOnOnSceneUnloaded(parent, new System.EventArgs());
        }

        public virtual void OnAnchor(string url, string parameter, string description, string name)
        {
            parent.RaiseOnOnAnchor(parent, new _CortonaEvents_OnAnchorEvent(url, parameter, description, name));
        }

        public virtual void OnSceneLoaded(bool success)
        {
            parent.RaiseOnOnSceneLoaded(parent, new _CortonaEvents_OnSceneLoadedEvent(success));
        }

        /// <summary>
        /// The value object is passed by reference without copying, so a handler receives the same
        /// object the callback was given.
        /// </summary>
        public virtual void OnEventOut(object value, string nodeName, string eventOutName, double timeStamp)
        {
            parent.RaiseOnOnEventOut(parent, new _CortonaEvents_OnEventOutEvent(value, nodeName, eventOutName, timeStamp));
        }

        public virtual void OnMouseOut()
        {
            parent.RaiseOnOnMouseOut(parent, new System.EventArgs());
        }

        public virtual void OnMouseEnter()
        {
            parent.RaiseOnOnMouseEnter(parent, new System.EventArgs());
        }

        /// <summary>
        /// The mouse button callbacks go to Raise methods named with an Event suffix
        /// (RaiseOnMouseUpEvent and the like) rather than the doubled On prefix used above; each
        /// must pair with the matching argument class.
        /// </summary>
        public virtual void MouseUp(short button, short shift, int x, int y)
        {
            parent.RaiseOnMouseUpEvent(parent, new _CortonaEvents_MouseUpEvent(button, shift, x, y));
        }

        public virtual void MouseDown(short button, short shift, int x, int y)
        {
            parent.RaiseOnMouseDownEvent(parent, new _CortonaEvents_MouseDownEvent(button, shift, x, y));
        }

        public virtual void MouseMove(short button, short shift, int x, int y)
        {
            parent.RaiseOnMouseMoveEvent(parent, new _CortonaEvents_MouseMoveEvent(button, shift, x, y));
        }

        public virtual void DblClick()
        {
            parent.RaiseOnDblClick(parent, new System.EventArgs());
        }

        /// <summary>
        /// Click forwards to RaiseOnClickEvent, while DblClick above uses RaiseOnDblClick; renaming
        /// either member on AxCortona would break only that one forwarding line.
        /// </summary>
        public virtual void Click()
        {
            parent.RaiseOnClickEvent(parent, new System.EventArgs());
        }

    }
    #endregion
}

#pragma warning restore 1591
