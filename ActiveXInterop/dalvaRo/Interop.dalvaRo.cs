/*
 * Wraps a COM control for .NET. Interfaces and a coclass describe the control's properties,
 * methods and dispatch events, and a provider class turns COM connection-point events into .NET
 * delegate subscriptions. When a handler is added, __Meter_EventProvider finds the connection
 * point through the container given to its constructor, but only on first use. It then creates a
 * fresh __Meter_SinkHelper, advises it, stores the returned cookie on it and keeps it in a shared
 * list. The control calls the helper's __Meter methods, and the helper forwards each call to its
 * non-null delegate. Removing the last helper, or calling Dispose, releases the connection point,
 * and all add, remove and Dispose work runs under a monitor lock on the provider.
 */
namespace dalvaRo {
    
    
    /// <summary>
    /// With ClassInterfaceType.None no class interface is exposed for the helper, so a COM caller
    /// reaches it only through the __Meter dispatch interface it implements.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class __Meter_SinkHelper : dalvaRo.__Meter {
        
        /// <summary>
        /// The eleven delegate fields are public so the provider can wire them directly. Each add_
        /// method in __Meter_EventProvider fills exactly one of them on the helper it creates, and
        /// the rest stay null as set by the constructor.
        /// </summary>
        public __Meter_MouseUpEventHandler m_MouseUpDelegate;
        
        public __Meter_MouseMoveEventHandler m_MouseMoveDelegate;
        
        public __Meter_MouseDownEventHandler m_MouseDownDelegate;
        
        public __Meter_KeyUpEventHandler m_KeyUpDelegate;
        
        public __Meter_KeyPressEventHandler m_KeyPressDelegate;
        
        public __Meter_KeyDownEventHandler m_KeyDownDelegate;
        
        public __Meter_DblClickEventHandler m_DblClickDelegate;
        
        public __Meter_ClickEventHandler m_ClickDelegate;
        
        public __Meter_ChangeEventHandler m_ChangeDelegate;
        
        public __Meter_TurnEventHandler m_TurnDelegate;
        
        public __Meter_ResizeEventHandler m_ResizeDelegate;
        
        /// <summary>
        /// Cookie returned by UCOMIConnectionPoint.Advise for this helper. The provider passes it
        /// back to Unadvise when the handler is removed or the provider is disposed, so it is
        /// assigned before the helper goes on the list. It starts at 0 from the constructor.
        /// </summary>
        public int m_dwCookie;
        
        /// <summary>
        /// Called by the control through __Meter and forwarded to the MouseUp delegate if one is
        /// set; otherwise it does nothing. All four arguments are by ref and __Meter marks them
        /// In/Out, so a value the handler writes (for example setting x from 10.5 to 0) is
        /// marshaled back to the caller.
        /// </summary>
        public void MouseUp(ref short button, ref short shift, ref float x, ref float y) {
            if ((this.m_MouseUpDelegate != null)) {
                this.m_MouseUpDelegate(ref button, ref shift, ref x, ref y);
            }
        }
        
        /// <summary>
        /// Same forwarding as MouseUp. A helper created for any other event also receives this call
        /// from the connection point and drops it, because its m_MouseMoveDelegate is null.
        /// </summary>
        public void MouseMove(ref short button, ref short shift, ref float x, ref float y) {
            if ((this.m_MouseMoveDelegate != null)) {
                this.m_MouseMoveDelegate(ref button, ref shift, ref x, ref y);
            }
        }
        
        /// <summary>
        /// Null-checked forwarding of the mouse-down arguments. The null check is what lets a
        /// helper built for a single event receive all eleven __Meter calls without failing.
        /// </summary>
        public void MouseDown(ref short button, ref short shift, ref float x, ref float y) {
            if ((this.m_MouseDownDelegate != null)) {
                this.m_MouseDownDelegate(ref button, ref shift, ref x, ref y);
            }
        }
        
        /// <summary>
        /// Forwards the key code and shift state by ref, so a handler can change them before they
        /// return to the control.
        /// </summary>
        public void KeyUp(ref short keyCode, ref short shift) {
            if ((this.m_KeyUpDelegate != null)) {
                this.m_KeyUpDelegate(ref keyCode, ref shift);
            }
        }
        
        /// <summary>
        /// Single by-ref short argument. A handler that assigns keyAscii alters the value the
        /// control sees after the call returns.
        /// </summary>
        public void KeyPress(ref short keyAscii) {
            if ((this.m_KeyPressDelegate != null)) {
                this.m_KeyPressDelegate(ref keyAscii);
            }
        }
        
        /// <summary>
        /// Same shape as KeyUp, forwarded to m_KeyDownDelegate only when a KeyDown handler was
        /// attached to this helper.
        /// </summary>
        public void KeyDown(ref short keyCode, ref short shift) {
            if ((this.m_KeyDownDelegate != null)) {
                this.m_KeyDownDelegate(ref keyCode, ref shift);
            }
        }
        
        /// <summary>
        /// Parameterless event. With no delegate set, the call is a no-op.
        /// </summary>
        public void DblClick() {
            if ((this.m_DblClickDelegate != null)) {
                this.m_DblClickDelegate();
            }
        }
        
        /// <summary>
        /// Parameterless forwarding to m_ClickDelegate; no value flows back to the control.
        /// </summary>
        public void Click() {
            if ((this.m_ClickDelegate != null)) {
                this.m_ClickDelegate();
            }
        }
        
        /// <summary>
        /// Passes handIndex by ref into the Change delegate, so the integer the handler leaves in
        /// it is what the control sees afterwards.
        /// </summary>
        public void Change(ref int handIndex) {
            if ((this.m_ChangeDelegate != null)) {
                this.m_ChangeDelegate(ref handIndex);
            }
        }
        
        /// <summary>
        /// Same int-by-ref pattern as Change, routed to m_TurnDelegate.
        /// </summary>
        public void Turn(ref int handIndex) {
            if ((this.m_TurnDelegate != null)) {
                this.m_TurnDelegate(ref handIndex);
            }
        }
        
        /// <summary>
        /// Forwards the parameterless Resize call when a Resize handler is attached.
        /// </summary>
        public void Resize() {
            if ((this.m_ResizeDelegate != null)) {
                this.m_ResizeDelegate();
            }
        }
        
        /// <summary>
        /// Internal, so helpers are created only inside this assembly, as the provider's add_
        /// methods do. All delegates start null and the cookie starts at 0 until the provider
        /// advises the helper and assigns one handler.
        /// </summary>
        internal __Meter_SinkHelper() {
            this.m_dwCookie = 0;
            this.m_MouseUpDelegate = null;
            this.m_MouseMoveDelegate = null;
            this.m_MouseDownDelegate = null;
            this.m_KeyUpDelegate = null;
            this.m_KeyPressDelegate = null;
            this.m_KeyDownDelegate = null;
            this.m_DblClickDelegate = null;
            this.m_ClickDelegate = null;
            this.m_ChangeDelegate = null;
            this.m_TurnDelegate = null;
            this.m_ResizeDelegate = null;
        }
    }
    
    
    internal sealed partial class __Meter_EventProvider : System.IDisposable, __Meter_Event {
        
        /// <summary>
        /// Subscribes a MouseUp handler. Under the provider's lock it connects on first use,
        /// creates a new helper per handler rather than reusing one, advises it so the control can
        /// call it, and records it for later removal. Adding the same handler twice yields two
        /// helpers and two advisories, so the handler runs twice per event and needs two removals.
        /// </summary>
        public void add_MouseUp(__Meter_MouseUpEventHandler handler) {
            // If we are NOT connected then connect to the app's IConnectionPoint.
            System.Threading.Monitor.Enter(this);
            try {
                // m_ConnectionPoint is null before the first subscription, and again after the
                // last helper is removed or Dispose runs. Init then looks up the connection point
                // and allocates a fresh helper list, so the Add below finds a list to append to.
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                // Create a win32 Event Sink Helper object.
                dalvaRo.__Meter_SinkHelper MeterHelper = new dalvaRo.__Meter_SinkHelper();
                // Advise the app's IConnectionPoint of our event sink.
                int adviseCookie = 0;
                // Advise registers the helper with the control and yields the cookie. If it
                // throws, the helper is never stored.
                this.m_ConnectionPoint.Advise(MeterHelper, out adviseCookie);
                MeterHelper.m_dwCookie = adviseCookie;
                // Hookup the native event to the managed implementation.
                MeterHelper.m_MouseUpDelegate = handler;
                // Add the Helper to the Helper array list.
                this.m_aEventSinkHelpers.Add(MeterHelper);
            }
            finally {
                // Exit sits in finally, so an exception from Init or Advise cannot leave the
                // provider locked.
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Unsubscribes by finding the first helper whose MouseUp delegate equals handler,
        /// unadvising it and dropping it from the list. A handler that was never added, or a call
        /// while disconnected, changes nothing.
        /// </summary>
        public void remove_MouseUp(__Meter_MouseUpEventHandler handler) {
            // Search for a matching delegate on the ArrayList.
            System.Threading.Monitor.Enter(this);
            try {
                // A null list means no connection exists, giving a count of 0 so the loop body
                // never runs. The count is captured once before any removal. The loop breaks right
                // after RemoveAt, so the outdated count is never used to index the shortened list.
                int EventArrayCount = ((this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count);
                int ihelper = 0;
                for (
                ; (ihelper < EventArrayCount); 
                ) {
                    // The cast holds because the list is filled only by the add_ methods, which
                    // add __Meter_SinkHelper objects.
                    dalvaRo.__Meter_SinkHelper helper = ((dalvaRo.__Meter_SinkHelper)(this.m_aEventSinkHelpers[ihelper]));
                    // Delegate.Equals matches on the same target, method and invocation list, so a
                    // new delegate built from the same method and object still matches. Helpers
                    // serving other events have a null m_MouseUpDelegate and are skipped by the
                    // null check.
                    if (((helper.m_MouseUpDelegate != null) 
                                && (helper.m_MouseUpDelegate.Equals(handler) == true))) {
                        // The helper is taken off the list first and then unadvised with its
                        // stored cookie, after which the control stops calling it.
                        this.m_aEventSinkHelpers.RemoveAt(ihelper);
                        // Unadvise the COM event callback.
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        // EventArrayCount counts helpers for all events, so the connection is
                        // released only when the removed helper was the last one of any kind.
                        // Example: with a Click helper plus this MouseUp helper the count is 2, so
                        // the connection point stays. With this helper alone the count is 1, so
                        // the connection point is released, both fields go null, and the next add_
                        // call runs Init again.
                        if ((EventArrayCount == 1)) {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        // Only one helper is removed per call, even if the same handler was added
                        // more than once.
                        break;
                    }
                    // The index advances only when no match is found. A match exits through break,
                    // so no element is skipped after RemoveAt shifts the list.
                    ihelper = (ihelper + 1);
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Subscribes a MouseMove handler the same way as add_MouseUp, storing it in
        /// m_MouseMoveDelegate of a newly advised helper.
        /// </summary>
        public void add_MouseMove(__Meter_MouseMoveEventHandler handler) {
            // If we are NOT connected then connect to the app's IConnectionPoint.
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                // Create a win32 Event Sink Helper object.
                dalvaRo.__Meter_SinkHelper MeterHelper = new dalvaRo.__Meter_SinkHelper();
                // Advise the app's IConnectionPoint of our event sink.
                int adviseCookie = 0;
                // Each helper gets its own advisory and cookie, so one connection point holds as
                // many sinks as there are subscribed handlers.
                this.m_ConnectionPoint.Advise(MeterHelper, out adviseCookie);
                MeterHelper.m_dwCookie = adviseCookie;
                // Hookup the native event to the managed implementation.
                MeterHelper.m_MouseMoveDelegate = handler;
                // Add the Helper to the Helper array list.
                this.m_aEventSinkHelpers.Add(MeterHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Mirror of remove_MouseUp keyed on m_MouseMoveDelegate. Helpers for other events, and
        /// their advisories, are left untouched.
        /// </summary>
        public void remove_MouseMove(__Meter_MouseMoveEventHandler handler) {
            // Search for a matching delegate on the ArrayList.
            System.Threading.Monitor.Enter(this);
            try {
                int EventArrayCount = ((this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count);
                int ihelper = 0;
                for (
                ; (ihelper < EventArrayCount); 
                ) {
                    dalvaRo.__Meter_SinkHelper helper = ((dalvaRo.__Meter_SinkHelper)(this.m_aEventSinkHelpers[ihelper]));
                    if (((helper.m_MouseMoveDelegate != null) 
                                && (helper.m_MouseMoveDelegate.Equals(handler) == true))) {
                        this.m_aEventSinkHelpers.RemoveAt(ihelper);
                        // Unadvise the COM event callback.
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        // If this was the sole remaining helper, the connection point's runtime
                        // wrapper is released with ReleaseComObject and the list is discarded
                        // rather than cleared. Init makes a new list on the next subscription.
                        if ((EventArrayCount == 1)) {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                    ihelper = (ihelper + 1);
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Same flow for MouseDown. The delegate is assigned after Advise, so a MouseDown that
        /// reaches the helper between those two steps finds m_MouseDownDelegate still null and is
        /// ignored.
        /// </summary>
        public void add_MouseDown(__Meter_MouseDownEventHandler handler) {
            // If we are NOT connected then connect to the app's IConnectionPoint.
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                // Create a win32 Event Sink Helper object.
                dalvaRo.__Meter_SinkHelper MeterHelper = new dalvaRo.__Meter_SinkHelper();
                // Advise the app's IConnectionPoint of our event sink.
                int adviseCookie = 0;
                this.m_ConnectionPoint.Advise(MeterHelper, out adviseCookie);
                MeterHelper.m_dwCookie = adviseCookie;
                // Hookup the native event to the managed implementation.
                MeterHelper.m_MouseDownDelegate = handler;
                // Add the Helper to the Helper array list.
                this.m_aEventSinkHelpers.Add(MeterHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Removes one MouseDown subscription. The search is linear over all helpers in the order
        /// they were added.
        /// </summary>
        public void remove_MouseDown(__Meter_MouseDownEventHandler handler) {
            // Search for a matching delegate on the ArrayList.
            System.Threading.Monitor.Enter(this);
            try {
                int EventArrayCount = ((this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count);
                int ihelper = 0;
                for (
                ; (ihelper < EventArrayCount); 
                ) {
                    dalvaRo.__Meter_SinkHelper helper = ((dalvaRo.__Meter_SinkHelper)(this.m_aEventSinkHelpers[ihelper]));
                    if (((helper.m_MouseDownDelegate != null) 
                                && (helper.m_MouseDownDelegate.Equals(handler) == true))) {
                        this.m_aEventSinkHelpers.RemoveAt(ihelper);
                        // Unadvise the COM event callback.
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if ((EventArrayCount == 1)) {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                    ihelper = (ihelper + 1);
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// KeyUp subscription. The handler later receives keyCode and shift by reference from the
        /// helper's KeyUp method.
        /// </summary>
        public void add_KeyUp(__Meter_KeyUpEventHandler handler) {
            // If we are NOT connected then connect to the app's IConnectionPoint.
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                // Create a win32 Event Sink Helper object.
                dalvaRo.__Meter_SinkHelper MeterHelper = new dalvaRo.__Meter_SinkHelper();
                // Advise the app's IConnectionPoint of our event sink.
                int adviseCookie = 0;
                // The cookie is copied onto the helper immediately after Advise, so remove_KeyUp
                // and Dispose can unadvise this exact registration.
                this.m_ConnectionPoint.Advise(MeterHelper, out adviseCookie);
                MeterHelper.m_dwCookie = adviseCookie;
                // Hookup the native event to the managed implementation.
                MeterHelper.m_KeyUpDelegate = handler;
                // Add the Helper to the Helper array list.
                this.m_aEventSinkHelpers.Add(MeterHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Removes the first helper whose KeyUp delegate equals handler. The match is by delegate
        /// equality, not helper identity, since callers never see the helpers.
        /// </summary>
        public void remove_KeyUp(__Meter_KeyUpEventHandler handler) {
            // Search for a matching delegate on the ArrayList.
            System.Threading.Monitor.Enter(this);
            try {
                int EventArrayCount = ((this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count);
                int ihelper = 0;
                for (
                ; (ihelper < EventArrayCount); 
                ) {
                    dalvaRo.__Meter_SinkHelper helper = ((dalvaRo.__Meter_SinkHelper)(this.m_aEventSinkHelpers[ihelper]));
                    if (((helper.m_KeyUpDelegate != null) 
                                && (helper.m_KeyUpDelegate.Equals(handler) == true))) {
                        this.m_aEventSinkHelpers.RemoveAt(ihelper);
                        // Unadvise the COM event callback.
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if ((EventArrayCount == 1)) {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                    ihelper = (ihelper + 1);
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// KeyPress subscription. The single keyAscii argument reaches the handler by ref through
        /// the helper.
        /// </summary>
        public void add_KeyPress(__Meter_KeyPressEventHandler handler) {
            // If we are NOT connected then connect to the app's IConnectionPoint.
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                // Create a win32 Event Sink Helper object.
                dalvaRo.__Meter_SinkHelper MeterHelper = new dalvaRo.__Meter_SinkHelper();
                // Advise the app's IConnectionPoint of our event sink.
                int adviseCookie = 0;
                this.m_ConnectionPoint.Advise(MeterHelper, out adviseCookie);
                MeterHelper.m_dwCookie = adviseCookie;
                // Hookup the native event to the managed implementation.
                MeterHelper.m_KeyPressDelegate = handler;
                // Add the Helper to the Helper array list.
                this.m_aEventSinkHelpers.Add(MeterHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Same search-and-unadvise as the other remove_ methods, keyed on m_KeyPressDelegate.
        /// </summary>
        public void remove_KeyPress(__Meter_KeyPressEventHandler handler) {
            // Search for a matching delegate on the ArrayList.
            System.Threading.Monitor.Enter(this);
            try {
                int EventArrayCount = ((this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count);
                int ihelper = 0;
                for (
                ; (ihelper < EventArrayCount); 
                ) {
                    dalvaRo.__Meter_SinkHelper helper = ((dalvaRo.__Meter_SinkHelper)(this.m_aEventSinkHelpers[ihelper]));
                    if (((helper.m_KeyPressDelegate != null) 
                                && (helper.m_KeyPressDelegate.Equals(handler) == true))) {
                        this.m_aEventSinkHelpers.RemoveAt(ihelper);
                        // Unadvise the COM event callback.
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if ((EventArrayCount == 1)) {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                    ihelper = (ihelper + 1);
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// KeyDown subscription, stored in m_KeyDownDelegate of a new helper.
        /// </summary>
        public void add_KeyDown(__Meter_KeyDownEventHandler handler) {
            // If we are NOT connected then connect to the app's IConnectionPoint.
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                // Create a win32 Event Sink Helper object.
                dalvaRo.__Meter_SinkHelper MeterHelper = new dalvaRo.__Meter_SinkHelper();
                // Advise the app's IConnectionPoint of our event sink.
                int adviseCookie = 0;
                this.m_ConnectionPoint.Advise(MeterHelper, out adviseCookie);
                MeterHelper.m_dwCookie = adviseCookie;
                // Hookup the native event to the managed implementation.
                MeterHelper.m_KeyDownDelegate = handler;
                // Add the Helper to the Helper array list.
                this.m_aEventSinkHelpers.Add(MeterHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Removes a KeyDown subscription. While the provider is disconnected the list is null and
        /// the call returns without effect.
        /// </summary>
        public void remove_KeyDown(__Meter_KeyDownEventHandler handler) {
            // Search for a matching delegate on the ArrayList.
            System.Threading.Monitor.Enter(this);
            try {
                int EventArrayCount = ((this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count);
                int ihelper = 0;
                for (
                ; (ihelper < EventArrayCount); 
                ) {
                    dalvaRo.__Meter_SinkHelper helper = ((dalvaRo.__Meter_SinkHelper)(this.m_aEventSinkHelpers[ihelper]));
                    if (((helper.m_KeyDownDelegate != null) 
                                && (helper.m_KeyDownDelegate.Equals(handler) == true))) {
                        this.m_aEventSinkHelpers.RemoveAt(ihelper);
                        // Unadvise the COM event callback.
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if ((EventArrayCount == 1)) {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                    ihelper = (ihelper + 1);
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// DblClick subscription; the handler takes no arguments.
        /// </summary>
        public void add_DblClick(__Meter_DblClickEventHandler handler) {
            // If we are NOT connected then connect to the app's IConnectionPoint.
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                // Create a win32 Event Sink Helper object.
                dalvaRo.__Meter_SinkHelper MeterHelper = new dalvaRo.__Meter_SinkHelper();
                // Advise the app's IConnectionPoint of our event sink.
                int adviseCookie = 0;
                this.m_ConnectionPoint.Advise(MeterHelper, out adviseCookie);
                MeterHelper.m_dwCookie = adviseCookie;
                // Hookup the native event to the managed implementation.
                MeterHelper.m_DblClickDelegate = handler;
                // Add the Helper to the Helper array list.
                this.m_aEventSinkHelpers.Add(MeterHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// DblClick removal, keyed on m_DblClickDelegate.
        /// </summary>
        public void remove_DblClick(__Meter_DblClickEventHandler handler) {
            // Search for a matching delegate on the ArrayList.
            System.Threading.Monitor.Enter(this);
            try {
                int EventArrayCount = ((this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count);
                int ihelper = 0;
                for (
                ; (ihelper < EventArrayCount); 
                ) {
                    dalvaRo.__Meter_SinkHelper helper = ((dalvaRo.__Meter_SinkHelper)(this.m_aEventSinkHelpers[ihelper]));
                    if (((helper.m_DblClickDelegate != null) 
                                && (helper.m_DblClickDelegate.Equals(handler) == true))) {
                        this.m_aEventSinkHelpers.RemoveAt(ihelper);
                        // Unadvise the COM event callback.
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if ((EventArrayCount == 1)) {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                    ihelper = (ihelper + 1);
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Click subscription, stored in m_ClickDelegate of a new helper.
        /// </summary>
        public void add_Click(__Meter_ClickEventHandler handler) {
            // If we are NOT connected then connect to the app's IConnectionPoint.
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                // Create a win32 Event Sink Helper object.
                dalvaRo.__Meter_SinkHelper MeterHelper = new dalvaRo.__Meter_SinkHelper();
                // Advise the app's IConnectionPoint of our event sink.
                int adviseCookie = 0;
                this.m_ConnectionPoint.Advise(MeterHelper, out adviseCookie);
                MeterHelper.m_dwCookie = adviseCookie;
                // Hookup the native event to the managed implementation.
                MeterHelper.m_ClickDelegate = handler;
                // Add the Helper to the Helper array list.
                this.m_aEventSinkHelpers.Add(MeterHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Click removal. The lock taken here is the same one held by every add_, remove_ and
        /// Dispose call in this class, so two of them never change the list and the connection
        /// point at once.
        /// </summary>
        public void remove_Click(__Meter_ClickEventHandler handler) {
            // Search for a matching delegate on the ArrayList.
            System.Threading.Monitor.Enter(this);
            try {
                int EventArrayCount = ((this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count);
                int ihelper = 0;
                for (
                ; (ihelper < EventArrayCount); 
                ) {
                    dalvaRo.__Meter_SinkHelper helper = ((dalvaRo.__Meter_SinkHelper)(this.m_aEventSinkHelpers[ihelper]));
                    if (((helper.m_ClickDelegate != null) 
                                && (helper.m_ClickDelegate.Equals(handler) == true))) {
                        this.m_aEventSinkHelpers.RemoveAt(ihelper);
                        // Unadvise the COM event callback.
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if ((EventArrayCount == 1)) {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                    ihelper = (ihelper + 1);
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Change subscription. The handler receives handIndex by ref and may overwrite it.
        /// </summary>
        public void add_Change(__Meter_ChangeEventHandler handler) {
            // If we are NOT connected then connect to the app's IConnectionPoint.
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                // Create a win32 Event Sink Helper object.
                dalvaRo.__Meter_SinkHelper MeterHelper = new dalvaRo.__Meter_SinkHelper();
                // Advise the app's IConnectionPoint of our event sink.
                int adviseCookie = 0;
                this.m_ConnectionPoint.Advise(MeterHelper, out adviseCookie);
                MeterHelper.m_dwCookie = adviseCookie;
                // Hookup the native event to the managed implementation.
                MeterHelper.m_ChangeDelegate = handler;
                // Add the Helper to the Helper array list.
                this.m_aEventSinkHelpers.Add(MeterHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Change removal, keyed on m_ChangeDelegate.
        /// </summary>
        public void remove_Change(__Meter_ChangeEventHandler handler) {
            // Search for a matching delegate on the ArrayList.
            System.Threading.Monitor.Enter(this);
            try {
                int EventArrayCount = ((this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count);
                int ihelper = 0;
                for (
                ; (ihelper < EventArrayCount); 
                ) {
                    dalvaRo.__Meter_SinkHelper helper = ((dalvaRo.__Meter_SinkHelper)(this.m_aEventSinkHelpers[ihelper]));
                    if (((helper.m_ChangeDelegate != null) 
                                && (helper.m_ChangeDelegate.Equals(handler) == true))) {
                        this.m_aEventSinkHelpers.RemoveAt(ihelper);
                        // Unadvise the COM event callback.
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if ((EventArrayCount == 1)) {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                    ihelper = (ihelper + 1);
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Turn subscription, with the same int-by-ref signature as Change but stored in
        /// m_TurnDelegate.
        /// </summary>
        public void add_Turn(__Meter_TurnEventHandler handler) {
            // If we are NOT connected then connect to the app's IConnectionPoint.
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                // Create a win32 Event Sink Helper object.
                dalvaRo.__Meter_SinkHelper MeterHelper = new dalvaRo.__Meter_SinkHelper();
                // Advise the app's IConnectionPoint of our event sink.
                int adviseCookie = 0;
                this.m_ConnectionPoint.Advise(MeterHelper, out adviseCookie);
                MeterHelper.m_dwCookie = adviseCookie;
                // Hookup the native event to the managed implementation.
                MeterHelper.m_TurnDelegate = handler;
                // Add the Helper to the Helper array list.
                this.m_aEventSinkHelpers.Add(MeterHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Turn removal, keyed on m_TurnDelegate.
        /// </summary>
        public void remove_Turn(__Meter_TurnEventHandler handler) {
            // Search for a matching delegate on the ArrayList.
            System.Threading.Monitor.Enter(this);
            try {
                int EventArrayCount = ((this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count);
                int ihelper = 0;
                for (
                ; (ihelper < EventArrayCount); 
                ) {
                    dalvaRo.__Meter_SinkHelper helper = ((dalvaRo.__Meter_SinkHelper)(this.m_aEventSinkHelpers[ihelper]));
                    if (((helper.m_TurnDelegate != null) 
                                && (helper.m_TurnDelegate.Equals(handler) == true))) {
                        this.m_aEventSinkHelpers.RemoveAt(ihelper);
                        // Unadvise the COM event callback.
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if ((EventArrayCount == 1)) {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                    ihelper = (ihelper + 1);
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Resize subscription; the handler takes no arguments.
        /// </summary>
        public void add_Resize(__Meter_ResizeEventHandler handler) {
            // If we are NOT connected then connect to the app's IConnectionPoint.
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                // Create a win32 Event Sink Helper object.
                dalvaRo.__Meter_SinkHelper MeterHelper = new dalvaRo.__Meter_SinkHelper();
                // Advise the app's IConnectionPoint of our event sink.
                int adviseCookie = 0;
                this.m_ConnectionPoint.Advise(MeterHelper, out adviseCookie);
                MeterHelper.m_dwCookie = adviseCookie;
                // Hookup the native event to the managed implementation.
                MeterHelper.m_ResizeDelegate = handler;
                // Add the Helper to the Helper array list.
                this.m_aEventSinkHelpers.Add(MeterHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Resize removal. Like the other remove_ methods, it may leave the provider fully
        /// disconnected.
        /// </summary>
        public void remove_Resize(__Meter_ResizeEventHandler handler) {
            // Search for a matching delegate on the ArrayList.
            System.Threading.Monitor.Enter(this);
            try {
                int EventArrayCount = ((this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count);
                int ihelper = 0;
                for (
                ; (ihelper < EventArrayCount); 
                ) {
                    dalvaRo.__Meter_SinkHelper helper = ((dalvaRo.__Meter_SinkHelper)(this.m_aEventSinkHelpers[ihelper]));
                    if (((helper.m_ResizeDelegate != null) 
                                && (helper.m_ResizeDelegate.Equals(handler) == true))) {
                        this.m_aEventSinkHelpers.RemoveAt(ihelper);
                        // Unadvise the COM event callback.
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if ((EventArrayCount == 1)) {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                    ihelper = (ihelper + 1);
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// The object handed to the constructor, viewed as a connection-point container. It is kept
        /// for the provider's lifetime and queried by Init each time a connection is needed.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
        
        /// <summary>
        /// Helpers for every event share this one list. Init allocates it right after the
        /// connection point is found, and it is set to null together with the connection point.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        
        /// <summary>
        /// Connection point for the event interface. Null means disconnected, which is the test the
        /// add_ methods use to decide whether to call Init.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;
        
        /// <summary>
        /// Called only with the lock held and only when m_ConnectionPoint is null. It asks the
        /// container for the connection point of the event interface and then creates an empty
        /// helper list.
        /// </summary>
        private void Init() {
            // The interface identifier is built from a fixed 16-byte array using Guid's byte-array
            // constructor, and FindConnectionPoint looks up the connection point by it.
            System.Guid IID_Meter = new System.Guid(new byte[] {
                        173,
                        178,
                        234,
                        35,
                        67,
                        180,
                        214,
                        17,
                        147,
                        47,
                        0,
                        80,
                        186,
                        188,
                        202,
                        133});
            // FindConnectionPoint writes straight into the field. If it throws, the list below is
            // not created and the exception leaves through the caller's try, whose finally
            // releases the lock.
            this.m_ConnectionPointContainer.FindConnectionPoint(ref IID_Meter, out this.m_ConnectionPoint);
            // A new list is made on each connection, so helpers from an earlier, released
            // connection are not carried over.
            this.m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        /// <summary>
        /// Only stores the container; no connection is made until the first handler is added. The
        /// cast throws InvalidCastException if the object does not support the container interface.
        /// </summary>
        public __Meter_EventProvider(object container) {
            this.m_ConnectionPointContainer = ((System.Runtime.InteropServices.UCOMIConnectionPointContainer)(container));
        }
        
        /// <summary>
        /// Disconnects everything at once. Under the lock it unadvises every helper still on the
        /// list by its cookie, releases the connection point and drops the list. If nothing is
        /// connected it skips all of that, so a second call finds nothing to do.
        /// </summary>
        public void Dispose() {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint != null)) {
                    // The foreach runs under the lock, so no add_ or remove_ call can change the
                    // list during iteration.
                    foreach (dalvaRo.__Meter_SinkHelper MeterHelper in this.m_aEventSinkHelpers) {
                        this.m_ConnectionPoint.Unadvise(MeterHelper.m_dwCookie);
                    }
                    // Released only after all cookies are unadvised, since Unadvise is called on
                    // this connection point.
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                    this.m_ConnectionPoint = null;
                    this.m_aEventSinkHelpers = null;
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
            // Called outside the lock, after the state is cleared. It tells the garbage collector
            // not to run a finalizer for this object.
            System.GC.SuppressFinalize(this);
        }
    }
    
    
    /// <summary>
    /// Runtime class for the control. ComImport with this GUID makes instantiating it create the
    /// COM object, and ComSourceInterfaces names __Meter as the event source interface. The extern
    /// members have no managed body; the runtime routes each call to the COM object by the DispId
    /// shown.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.ComSourceInterfaces("dalvaRo.__Meter\0\0")]
    [System.Runtime.InteropServices.Guid("6ADFD246-1AAA-11D4-A9AC-B761E1FFB47A")]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FLicensed | System.Runtime.InteropServices.TypeLibTypeFlags.FControl)]
    [System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class MeterClass : _Meter, dalvaRo.Meter, __Meter_Event {
        
        /// <summary>
        /// Getter and setter both go to the control under the same DispId as _Meter.HandValue, and
        /// the numbers must stay identical in both declarations.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1745027116)]
        public virtual extern double HandValue { get; set; }
        
        /// <summary>
        /// TicMaxNumber and TicMinNumber are separate double properties at the managed level; no
        /// relation between them is checked here.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1745027089)]
        public virtual extern double TicMaxNumber { get; set; }
        
        [System.Runtime.InteropServices.DispId(1745027088)]
        public virtual extern double TicMinNumber { get; set; }
        
        /// <summary>
        /// PanelMax and PanelMin likewise pass straight through to the control by DispId.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1745027127)]
        public virtual extern double PanelMax { get; set; }
        
        [System.Runtime.InteropServices.DispId(1745027126)]
        public virtual extern double PanelMin { get; set; }
        
        /// <summary>
        /// ShowAbout is dispatched with a negative DispId, which must stay equal to the one
        /// declared in _Meter.
        /// </summary>
        [System.Runtime.InteropServices.DispId(-552)]
        public virtual extern void ShowAbout();
        
        /// <summary>
        /// The description string is marshaled in as a BSTR, and the control's int result is
        /// returned unchanged.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1610809430)]
        public virtual extern int LoadFromLibrary([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Description);
        
        /// <summary>
        /// RefreshStatic and RefreshDynamic take no arguments and return nothing; their effect is
        /// up to the control.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1610809448)]
        public virtual extern void RefreshStatic();
        
        [System.Runtime.InteropServices.DispId(1610809450)]
        public virtual extern void RefreshDynamic();
    }
    
    
    /// <summary>
    /// Public face of the control. CoClass(typeof(MeterClass)) lets C# code write new Meter() and
    /// get a MeterClass instance, and inheriting _Meter and __Meter_Event gives callers both the
    /// members and the events through one type. Its GUID is the same as _Meter's.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.Guid("23EAB2AC-B443-11D6-932F-0050BABCCA85")]
    [System.Runtime.InteropServices.CoClass(typeof(MeterClass))]
    public interface Meter : _Meter, __Meter_Event {
    }
    
    /// <summary>
    /// ComEventInterface ties this interface to __Meter as the source interface and to
    /// __Meter_EventProvider, which the runtime instantiates with the COM object to service
    /// subscriptions. ComVisible(false) keeps the interface out of COM's view.
    /// </summary>
    [System.Runtime.InteropServices.ComEventInterface(typeof(dalvaRo.__Meter), typeof(dalvaRo.__Meter_EventProvider))]
    [System.Runtime.InteropServices.ComVisible(false)]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    public interface __Meter_Event {
    }
    
    /// <summary>
    /// Dual, dispatchable interface listing the control's properties and methods. FNonExtensible
    /// marks its member set as fixed.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.Guid("23EAB2AC-B443-11D6-932F-0050BABCCA85")]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FHidden | System.Runtime.InteropServices.TypeLibTypeFlags.FNonExtensible | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface _Meter {
        /// <summary>
        /// DispIds here and in MeterClass must agree, since the same member is reachable through
        /// either declaration.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1745027116)]
        double HandValue { get; set; }
        
        [System.Runtime.InteropServices.DispId(1745027089)]
        double TicMaxNumber { get; set; }
        
        [System.Runtime.InteropServices.DispId(1745027088)]
        double TicMinNumber { get; set; }
        
        [System.Runtime.InteropServices.DispId(1745027127)]
        double PanelMax { get; set; }
        
        [System.Runtime.InteropServices.DispId(1745027126)]
        double PanelMin { get; set; }
        
        [System.Runtime.InteropServices.DispId(-552)]
        void ShowAbout();
        
        /// <summary>
        /// In-only BSTR parameter and an int result; this is the one method in this interface that
        /// returns a value.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1610809430)]
        int LoadFromLibrary([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Description);
        
        [System.Runtime.InteropServices.DispId(1610809448)]
        void RefreshStatic();
        
        [System.Runtime.InteropServices.DispId(1610809450)]
        void RefreshDynamic();
    }
    
    /// <summary>
    /// Pure IDispatch event interface that the control calls on its sinks. __Meter_SinkHelper
    /// implements it, and DispIds 1 through 11 decide which helper method each control event
    /// reaches.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.Guid("23EAB2AD-B443-11D6-932F-0050BABCCA85")]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden | System.Runtime.InteropServices.TypeLibTypeFlags.FNonExtensible | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface __Meter {
        
        /// <summary>
        /// PreserveSig on each event method uses the declared void signature as is, with no HRESULT
        /// translation.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1)]
        [System.Runtime.InteropServices.PreserveSig()]
        void Resize();
        
        /// <summary>
        /// In and Out on the ref parameter mean the control's value is passed in, and whatever the
        /// handler leaves there is passed back.
        /// </summary>
        [System.Runtime.InteropServices.DispId(2)]
        [System.Runtime.InteropServices.PreserveSig()]
        void Turn([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref int HandIndex);
        
        [System.Runtime.InteropServices.DispId(3)]
        [System.Runtime.InteropServices.PreserveSig()]
        void Change([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref int HandIndex);
        
        [System.Runtime.InteropServices.DispId(4)]
        [System.Runtime.InteropServices.PreserveSig()]
        void Click();
        
        [System.Runtime.InteropServices.DispId(5)]
        [System.Runtime.InteropServices.PreserveSig()]
        void DblClick();
        
        /// <summary>
        /// KeyDown and KeyUp share one signature of two in/out shorts, while KeyPress takes one.
        /// </summary>
        [System.Runtime.InteropServices.DispId(6)]
        [System.Runtime.InteropServices.PreserveSig()]
        void KeyDown([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref short KeyCode, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref short Shift);
        
        [System.Runtime.InteropServices.DispId(7)]
        [System.Runtime.InteropServices.PreserveSig()]
        void KeyPress([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref short KeyAscii);
        
        [System.Runtime.InteropServices.DispId(8)]
        [System.Runtime.InteropServices.PreserveSig()]
        void KeyUp([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref short KeyCode, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref short Shift);
        
        /// <summary>
        /// The three mouse events each pass two shorts and two floats in both directions.
        /// </summary>
        [System.Runtime.InteropServices.DispId(9)]
        [System.Runtime.InteropServices.PreserveSig()]
        void MouseDown([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref short Button, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref short Shift, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref float X, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref float Y);
        
        [System.Runtime.InteropServices.DispId(10)]
        [System.Runtime.InteropServices.PreserveSig()]
        void MouseMove([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref short Button, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref short Shift, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref float X, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref float Y);
        
        [System.Runtime.InteropServices.DispId(11)]
        [System.Runtime.InteropServices.PreserveSig()]
        void MouseUp([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref short Button, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref short Shift, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref float X, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref float Y);
    }
    
    
    /// <summary>
    /// Event Declaration
    ///</summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void __Meter_ChangeEventHandler([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref int HandIndex);
    
    
    /// <summary>
    /// Event Declaration
    ///</summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void __Meter_ClickEventHandler();
    
    
    /// <summary>
    /// Event Declaration
    ///</summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void __Meter_DblClickEventHandler();
}
