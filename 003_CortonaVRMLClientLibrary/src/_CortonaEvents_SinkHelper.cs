/*
 * Routes the viewer's event callbacks to .NET delegates. The sealed class implements the
 * _CortonaEvents interface, and each interface method checks one public delegate field and, when
 * it is set, forwards its arguments unchanged. The class holds no logic beyond that, so the fields
 * alone decide which events reach managed code. An event whose field is null is dropped silently,
 * and no method returns a value or reports whether a handler ran.
 */
namespace CortonaVRMLClientLibrary {
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// Event sink that the viewer calls to raise its events.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class _CortonaEvents_SinkHelper : _CortonaEvents {
        
        /// <summary>
        /// Each delegate field matches one event method below, and all of them are public, so any
        /// caller can assign, combine or clear a handler directly; assigning with = replaces
        /// whatever handler was there before, while += keeps earlier handlers in a multicast chain.
        /// </summary>
        public _CortonaEvents_OnMouseWheelEventHandler m_OnMouseWheelDelegate;
        
        public _CortonaEvents_OnCameraMoveEventHandler m_OnCameraMoveDelegate;
        
        public _CortonaEvents_OnKeyUpEventHandler m_OnKeyUpDelegate;
        
        public _CortonaEvents_OnKeyDownEventHandler m_OnKeyDownDelegate;
        
        public _CortonaEvents_OnFrameRateMeasuredEventHandler m_OnFrameRateMeasuredDelegate;
        
        public _CortonaEvents_OnDropEventHandler m_OnDropDelegate;
        
        public _CortonaEvents_OnDragEventHandler m_OnDragDelegate;
        
        public _CortonaEvents_OnSceneUnloadedEventHandler m_OnSceneUnloadedDelegate;
        
        public _CortonaEvents_OnAnchorEventHandler m_OnAnchorDelegate;
        
        public _CortonaEvents_OnSceneLoadedEventHandler m_OnSceneLoadedDelegate;
        
        public _CortonaEvents_OnEventOutEventHandler m_OnEventOutDelegate;
        
        public _CortonaEvents_OnMouseOutEventHandler m_OnMouseOutDelegate;
        
        public _CortonaEvents_OnMouseEnterEventHandler m_OnMouseEnterDelegate;
        
        public _CortonaEvents_MouseUpEventHandler m_MouseUpDelegate;
        
        public _CortonaEvents_MouseDownEventHandler m_MouseDownDelegate;
        
        public _CortonaEvents_MouseMoveEventHandler m_MouseMoveDelegate;
        
        public _CortonaEvents_DblClickEventHandler m_DblClickDelegate;
        
        public _CortonaEvents_ClickEventHandler m_ClickDelegate;
        
        /// <summary>
        /// Set to 0 by the constructor; no method in this class reads or changes it, so any other
        /// value comes from outside code.
        /// </summary>
        public int m_dwCookie;
        
        /// <summary>
        /// The five wheel arguments are passed in the same order they arrive; this class neither
        /// scales nor checks delta, so for example a delta of -120 reaches the handler as -120.
        /// </summary>
        public void OnMouseWheel(short button, short shift, int x, int y, short delta) {
            if (this.m_OnMouseWheelDelegate != null) {
                this.m_OnMouseWheelDelegate(button, shift, x, y, delta);
            }
        }
        
        /// <summary>
        /// The reason code is forwarded as a raw int; this class neither checks nor maps its value.
        /// </summary>
        public void OnCameraMove(int reason) {
            if (this.m_OnCameraMoveDelegate != null) {
                this.m_OnCameraMoveDelegate(reason);
            }
        }
        
        public void OnKeyUp(short keyCode, short shift) {
            if (this.m_OnKeyUpDelegate != null) {
                this.m_OnKeyUpDelegate(keyCode, shift);
            }
        }
        
        public void OnKeyDown(short keyCode, short shift) {
            if (this.m_OnKeyDownDelegate != null) {
                this.m_OnKeyDownDelegate(keyCode, shift);
            }
        }
        
        public void OnFrameRateMeasured(float frameRate) {
            if (this.m_OnFrameRateMeasuredDelegate != null) {
                this.m_OnFrameRateMeasuredDelegate(frameRate);
            }
        }
        
        /// <summary>
        /// OnDrop and OnDrag take the same parameter list but use separate fields, so a handler set
        /// for one never receives the other event.
        /// </summary>
        public void OnDrop(string data, short button, short shift, int x, int y) {
            if (this.m_OnDropDelegate != null) {
                this.m_OnDropDelegate(data, button, shift, x, y);
            }
        }
        
        public void OnDrag(string data, short button, short shift, int x, int y) {
            if (this.m_OnDragDelegate != null) {
                this.m_OnDragDelegate(data, button, shift, x, y);
            }
        }
        
        /// <summary>
        /// Parameterless events like this one still go through the null check, so an unset handler
        /// simply means nothing happens.
        /// </summary>
        public void OnSceneUnloaded() {
            if (this.m_OnSceneUnloadedDelegate != null) {
                this.m_OnSceneUnloadedDelegate();
            }
        }
        
        /// <summary>
        /// All four strings are passed through as received, including null or empty values, so any
        /// handler must cope with them itself.
        /// </summary>
        public void OnAnchor(string url, string parameter, string target, string description) {
            if (this.m_OnAnchorDelegate != null) {
                this.m_OnAnchorDelegate(url, parameter, target, description);
            }
        }
        
        /// <summary>
        /// The success flag is the only result this event carries; a false value still reaches the
        /// handler rather than being turned into an exception.
        /// </summary>
        public void OnSceneLoaded(bool success) {
            if (this.m_OnSceneLoadedDelegate != null) {
                this.m_OnSceneLoadedDelegate(success);
            }
        }
        
        /// <summary>
        /// The value arrives typed as object, so the handler must cast it to whatever type the
        /// named node and event produce; the timestamp is forwarded as the same double.
        /// </summary>
        public void OnEventOut(object value, string nodeName, string eventName, double timestamp) {
            if (this.m_OnEventOutDelegate != null) {
                this.m_OnEventOutDelegate(value, nodeName, eventName, timestamp);
            }
        }
        
        public void OnMouseOut() {
            if (this.m_OnMouseOutDelegate != null) {
                this.m_OnMouseOutDelegate();
            }
        }
        
        public void OnMouseEnter() {
            if (this.m_OnMouseEnterDelegate != null) {
                this.m_OnMouseEnterDelegate();
            }
        }
        
        /// <summary>
        /// MouseUp, MouseDown and MouseMove share one signature but are kept apart by separate
        /// fields, so each needs its own handler.
        /// </summary>
        public void MouseUp(short button, short shift, int x, int y) {
            if (this.m_MouseUpDelegate != null) {
                this.m_MouseUpDelegate(button, shift, x, y);
            }
        }
        
        public void MouseDown(short button, short shift, int x, int y) {
            if (this.m_MouseDownDelegate != null) {
                this.m_MouseDownDelegate(button, shift, x, y);
            }
        }
        
        public void MouseMove(short button, short shift, int x, int y) {
            if (this.m_MouseMoveDelegate != null) {
                this.m_MouseMoveDelegate(button, shift, x, y);
            }
        }
        
        /// <summary>
        /// Click and DblClick carry no coordinates or button state, unlike the MouseUp and
        /// MouseDown events above.
        /// </summary>
        public void DblClick() {
            if (this.m_DblClickDelegate != null) {
                this.m_DblClickDelegate();
            }
        }
        
        public void Click() {
            if (this.m_ClickDelegate != null) {
                this.m_ClickDelegate();
            }
        }
        
        /// <summary>
        /// Being internal, only code in the same assembly can create this helper; every field
        /// starts cleared, so no event is forwarded until a handler is assigned.
        /// </summary>
        internal _CortonaEvents_SinkHelper() {
            // These explicit assignments give the same values the fields would get by default in
            // C#.
            this.m_dwCookie = 0;
            this.m_OnMouseWheelDelegate = null;
            this.m_OnCameraMoveDelegate = null;
            this.m_OnKeyUpDelegate = null;
            this.m_OnKeyDownDelegate = null;
            this.m_OnFrameRateMeasuredDelegate = null;
            this.m_OnDropDelegate = null;
            this.m_OnDragDelegate = null;
            this.m_OnSceneUnloadedDelegate = null;
            this.m_OnAnchorDelegate = null;
            this.m_OnSceneLoadedDelegate = null;
            this.m_OnEventOutDelegate = null;
            this.m_OnMouseOutDelegate = null;
            this.m_OnMouseEnterDelegate = null;
            this.m_MouseUpDelegate = null;
            this.m_MouseDownDelegate = null;
            this.m_MouseMoveDelegate = null;
            this.m_DblClickDelegate = null;
            this.m_ClickDelegate = null;
        }
    }
}
