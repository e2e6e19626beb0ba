/*
 * Declares the managed COM interop layer for a slider ActiveX control: an event dispinterface, a
 * dual property interface, a creatable coclass, and the code that turns .NET event subscriptions
 * into COM connection-point advisories. Property and method calls on SliderClass or the Slider
 * interface go to the COM object by DispId. Events flow the other way. The runtime routes each
 * handler add or remove to __Slider_EventProvider, which wraps the handler in a new
 * __Slider_SinkHelper, advises that sink on the control's connection point and keeps it with its
 * cookie in a shared list. The connection point is found on the first subscription and released
 * when the last sink is removed or the provider is disposed.
 */
using System;
using System.Runtime.InteropServices;
namespace garteTia
{
    /// <summary>
    /// Outgoing dispinterface the control calls to raise events on each advised sink. Because it is
    /// IDispatch-only, each call is matched to a method by its DispId (1 through 0xb), not by name
    /// or order, so those numbers must stay as they are.
    /// </summary>
    [ComImport]
    [Guid("23EAB45D-B443-11D6-932F-0050BABCCA85")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FHidden)]
    public interface __Slider
    {

        [PreserveSig, DispId(1)]
        void Resize();
        [PreserveSig, DispId(2)]
        void Change();
        [PreserveSig, DispId(3)]
        void Slide();
        [PreserveSig, DispId(4)]
        void Click();
        [PreserveSig, DispId(5)]
        void DblClick();
        [PreserveSig, DispId(6)]
        void KeyDown([In, Out] ref short KeyCode, [In, Out] ref short Shift);
        [PreserveSig, DispId(7)]
        void KeyPress([In, Out] ref short KeyAscii);
        [PreserveSig, DispId(8)]
        void KeyUp([In, Out] ref short KeyCode, [In, Out] ref short Shift);
        [PreserveSig, DispId(9)]
        void MouseDown([In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float X, [In, Out] ref float Y);
        [PreserveSig, DispId(0xa)]
        void MouseMove([In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float X, [In, Out] ref float Y);
        [PreserveSig, DispId(0xb)]
        void MouseUp([In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float X, [In, Out] ref float Y);
    }

    /// <summary>
    /// Default property interface of the control. As an InterfaceIsIDispatch interface, every
    /// member is invoked late-bound through its DispId, so member order here does not affect
    /// binding but each DispId must match the control's.
    /// </summary>
    [ComImport, Guid("23EAB45C-B443-11D6-932F-0050BABCCA85")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FHidden)]
    public interface _Slider
    {
        /// <summary>
        /// Almost every member uses a DispId from one custom numeric range assigned by the control;
        /// the few negative values are standard stock DISPIDs.
        /// </summary>
        [DispId(0x6803004B)]
        bool AutoRedraw { get; set; }
        [DispId(0x6803004A)]
        stdole.StdPicture MouseIcon { get; set; }
        [DispId(0x68030049)]
        VBRUN.MousePointerConstants MousePointer { get; set; }
        /// <summary>
        /// Colours are typed uint here and below, so a value passes through as an unsigned 32-bit
        /// number with no sign conversion.
        /// </summary>
        [DispId(0x68030048)]
        uint BackColor { get; set; }
        /// <summary>
        /// -514 is the standard stock DISPID for Enabled, which lets hosts treat it as the
        /// control's stock enabled property.
        /// </summary>
        [DispId(-514)]
        bool Enabled { get; set; }
        [DispId(0x68030047)]
        int BorderWidth { get; set; }
        [DispId(0x68030046)]
        uint BorderColor { get; set; }
        [DispId(0x68030045)]
        int OutLineStyle { get; set; }
        [DispId(0x68030044)]
        int InLineStyle { get; set; }
        [DispId(0x68030043)]
        uint BorderLight { get; set; }
        [DispId(0x68030042)]
        uint BorderShadow { get; set; }
        [DispId(0x68030041)]
        int OutLineWidth { get; set; }
        [DispId(0x68030040)]
        int InLineWidth { get; set; }
        [DispId(0x6803003F)]
        stdole.StdPicture BackPicture { get; set; }
        /// <summary>
        /// The bar, knob, tic and caption geometry members are doubles; their units and valid
        /// ranges are decided by the control, not checked here.
        /// </summary>
        [DispId(0x6803003E)]
        double BarStart { get; set; }
        [DispId(0x6803003D)]
        double BarEnd { get; set; }
        [DispId(0x6803003C)]
        double BarInner { get; set; }
        [DispId(0x6803003B)]
        double BarOuter { get; set; }
        [DispId(0x6803003A)]
        int BarStyle { get; set; }
        [DispId(0x68030039)]
        int OffLibrary { get; set; }
        [DispId(0x68030038)]
        stdole.StdPicture OffPicture { get; set; }
        [DispId(0x68030037)]
        uint OffColor { get; set; }
        [DispId(0x68030036)]
        int OnLibrary { get; set; }
        [DispId(0x68030035)]
        uint OnColor { get; set; }
        [DispId(0x68030034)]
        stdole.StdPicture OnPicture { get; set; }
        [DispId(0x68030033)]
        int KnobStyle { get; set; }
        [DispId(0x68030032)]
        int KnobLibrary { get; set; }
        [DispId(0x68030031)]
        uint KnobColor { get; set; }
        [DispId(0x68030030)]
        stdole.StdPicture KnobPicture { get; set; }
        [DispId(0x6803002F)]
        double KnobInner { get; set; }
        [DispId(0x6803002E)]
        double KnobOuter { get; set; }
        [DispId(0x6803002D)]
        int KnobWidth { get; set; }
        /// <summary>
        /// Max, Min and Value are passed as doubles unchanged; nothing on the managed side clamps
        /// Value to the other two.
        /// </summary>
        [DispId(0x6803002C)]
        double Max { get; set; }
        [DispId(0x6803002B)]
        double Min { get; set; }
        [DispId(0x6803002A)]
        double Value { get; set; }
        [DispId(0x68030029)]
        bool SnapEnabled { get; set; }
        [DispId(0x68030028)]
        int Orientation { get; set; }
        [DispId(0x68030027)]
        int Direction { get; set; }
        [DispId(0x68030026)]
        double SnapValue { get; set; }
        [DispId(0x68030025)]
        double DigitalX { get; set; }
        [DispId(0x68030024)]
        double DigitalY { get; set; }
        [DispId(0x68030023)]
        int DigitalFontID { get; set; }
        [DispId(0x68030022)]
        uint DigitalColor { get; set; }
        [DispId(0x68030021)]
        int DigitalStyle { get; set; }
        [DispId(0x68030020)]
        int DigitalDecimals { get; set; }
        [DispId(0x6803001F)]
        int MouseControl { get; set; }
        [DispId(0x6803001E)]
        int TicNum { get; set; }
        [DispId(0x6803001D)]
        int TicID { get; set; }
        [DispId(0x6803001C)]
        uint TicLineColor { get; set; }
        [DispId(0x6803001B)]
        int TicLineNum { get; set; }
        [DispId(0x6803001A)]
        int TicLineWidth { get; set; }
        [DispId(0x68030019)]
        double TicLineOuter { get; set; }
        [DispId(0x68030018)]
        double TicLineInner { get; set; }
        [DispId(0x68030017)]
        int TicLineStyle { get; set; }
        [DispId(0x68030016)]
        uint TicNumberColor { get; set; }
        [DispId(0x68030015)]
        int TicNumberFontID { get; set; }
        /// <summary>
        /// TicNumberFormat and the other string members are marshaled as COM strings on each get or
        /// set.
        /// </summary>
        [DispId(0x68030014)]
        string TicNumberFormat { get; set; }
        [DispId(0x68030013)]
        bool TicNumerical { get; set; }
        [DispId(0x68030012)]
        double TicNumberPosition { get; set; }
        [DispId(0x68030011)]
        double TicMaxNumber { get; set; }
        [DispId(0x68030010)]
        double TicMinNumber { get; set; }
        [DispId(0x6803000F)]
        double TicEnd { get; set; }
        [DispId(0x6803000E)]
        double TicStart { get; set; }
        [DispId(0x6803000D)]
        int CaptionNum { get; set; }
        [DispId(0x6803000C)]
        int CaptionID { get; set; }
        [DispId(0x6803000B)]
        string CaptionText { get; set; }
        [DispId(0x6803000A)]
        uint CaptionColor { get; set; }
        [DispId(0x68030009)]
        int CaptionFontID { get; set; }
        [DispId(0x68030008)]
        double CaptionX { get; set; }
        [DispId(0x68030007)]
        double CaptionY { get; set; }
        [DispId(0x68030006)]
        double CaptionAngle { get; set; }
        [DispId(0x68030005)]
        int FontNum { get; set; }
        [DispId(0x68030004)]
        int FontID { get; set; }
        /// <summary>
        /// -512 is the standard stock DISPID for Font, and its value is an OLE StdFont object.
        /// </summary>
        [DispId(-512)]
        stdole.StdFont Font { get; set; }
        /// <summary>
        /// hWnd and hDC are read-only and come back as 32-bit ints.
        /// </summary>
        [DispId(0x68030003)]
        int hWnd { get; }
        [DispId(0x68030002)]
        int hDC { get; }
        /// <summary>
        /// Image is read-only and returns a picture object from the control on each read.
        /// </summary>
        [DispId(0x68030001)]
        stdole.StdPicture Image { get; }
        [DispId(0x68030000)]
        string LibraryDescription { get; set; }
        /// <summary>
        /// -552 is the standard DISPID for showing a control's About box.
        /// </summary>
        [DispId(-552)]
        void ShowAbout();
        /// <summary>
        /// Description is marshaled as a BSTR. The int result is returned exactly as the control
        /// produces it.
        /// </summary>
        [DispId(0x6002404C)]
        int LoadFromLibrary([In, MarshalAs(UnmanagedType.BStr)] string Description);
        [DispId(0x6002404D)]
        void Refresh();
    }

    /// <summary>
    /// Shares _Slider's Guid and names SliderClass as its coclass, so C# code can write new
    /// Slider() and receive a SliderClass instance. Inheriting __Slider_Event lets one reference
    /// expose both the properties and the events.
    /// </summary>
    [ComImport, Guid("23EAB45C-B443-11D6-932F-0050BABCCA85"), CoClass(typeof(SliderClass))]
    public interface Slider : _Slider, __Slider_Event
    {
    }

    /// <summary>
    /// Links the __Slider source interface to __Slider_EventProvider. When a handler is added to or
    /// removed from an event reached through this interface, the runtime creates a provider for the
    /// COM object and calls its matching add_ or remove_ method.
    /// </summary>
    [ComEventInterface(typeof(__Slider), typeof(__Slider_EventProvider))]
    [ComVisible(false), TypeLibType(TypeLibTypeFlags.FHidden)]
    public interface __Slider_Event
    {
    }

    /// <summary>
    /// These delegates mirror the __Slider method signatures, ref parameters included. They are
    /// hidden from COM because only managed code uses them.
    /// </summary>
    [ComVisible(false)]
    public delegate void __Slider_ClickEventHandler();

    [ComVisible(false)]    
    public delegate void __Slider_DblClickEventHandler();

    [ComVisible(false)]
    public delegate void __Slider_KeyDownEventHandler([In, Out] ref short KeyCode, [In, Out] ref short Shift);

    [ComVisible(false)]
    public delegate void __Slider_KeyPressEventHandler([In, Out] ref short KeyAscii);

    [ComVisible(false)]
    public delegate void __Slider_KeyUpEventHandler([In, Out] ref short KeyCode, [In, Out] ref short Shift);

    [ComVisible(false)]
    public delegate void __Slider_ChangeEventHandler();

    /// <summary>
    /// Object handed to the connection point as the event receiver; ClassInterfaceType.None means
    /// COM sees only __Slider on it. The provider gives each instance exactly one handler in one
    /// delegate field. The control calls every advised sink for every event, and only sinks holding
    /// that event's delegate do anything.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class __Slider_SinkHelper : __Slider
    {
        /// <summary>
        /// Delegate fields are public so the provider can fill and compare them; at most one of
        /// them is set on a sink the provider creates.
        /// </summary>
        public __Slider_MouseUpEventHandler m_MouseUpDelegate;
        public __Slider_MouseMoveEventHandler m_MouseMoveDelegate;
        public __Slider_MouseDownEventHandler m_MouseDownDelegate;
        public __Slider_KeyUpEventHandler m_KeyUpDelegate;
        public __Slider_KeyPressEventHandler m_KeyPressDelegate;
        public __Slider_KeyDownEventHandler m_KeyDownDelegate;
        public __Slider_DblClickEventHandler m_DblClickDelegate;
        public __Slider_ClickEventHandler m_ClickDelegate;
        public __Slider_SlideEventHandler m_SlideDelegate;
        public __Slider_ChangeEventHandler m_ChangeDelegate;
        public __Slider_ResizeEventHandler m_ResizeDelegate;
        /// <summary>
        /// Cookie returned by Advise for this sink; the provider passes it back to Unadvise to
        /// detach exactly this sink.
        /// </summary>
        public int m_dwCookie;

        /// <summary>
        /// Forwards the control's MouseUp call with the same references, so values the handler
        /// writes reach the control. With no MouseUp handler on this sink the call is ignored.
        /// </summary>
        public void MouseUp([In, Out] ref short button, [In, Out] ref short shift, [In, Out] ref float x, [In, Out] ref float y) 
        {
            if (m_MouseUpDelegate != null)
            {
                m_MouseUpDelegate(ref button, ref shift, ref x, ref y);
            }
        }

        public void MouseMove([In, Out] ref short button, [In, Out] ref short shift, [In, Out] ref float x, [In, Out] ref float y) 
        {
            if (m_MouseMoveDelegate != null)
            {
                m_MouseMoveDelegate(ref button, ref shift, ref x, ref y);
            }
        }

        public void MouseDown([In, Out] ref short button, [In, Out] ref short shift, [In, Out] ref float x, [In, Out] ref float y) 
        {
            if (m_MouseDownDelegate != null)
            {
                m_MouseDownDelegate(ref button, ref shift, ref x, ref y);
            }
        }

        /// <summary>
        /// KeyUp, KeyPress and KeyDown forward the key values by reference in the same way, so a
        /// handler can alter what the control sees.
        /// </summary>
        public void KeyUp([In, Out] ref short keyCode, [In, Out] ref short shift) 
        {
            if (m_KeyUpDelegate != null)
            {
                m_KeyUpDelegate(ref keyCode, ref shift);
            }
        }

        public void KeyPress([In, Out] ref short keyAscii) 
        {
            if (m_KeyPressDelegate != null)
            {
                m_KeyPressDelegate(ref keyAscii);
            }
        }

        public void KeyDown([In, Out] ref short keyCode, [In, Out] ref short shift) 
        {
            if (m_KeyDownDelegate != null)
            {
                m_KeyDownDelegate(ref keyCode, ref shift);
            }
        }

        /// <summary>
        /// Parameterless events such as DblClick just invoke the delegate if this sink holds one.
        /// </summary>
        public void DblClick() 
        {
            if (m_DblClickDelegate != null)
            {
                m_DblClickDelegate();
            }
        }

        public void Click() 
        {
            if (m_ClickDelegate != null)
            {
                m_ClickDelegate();
            }
        }

        /// <summary>
        /// Slide forwards only to a sink registered through add_Slide; sinks for other events
        /// receive the call and do nothing.
        /// </summary>
        public void Slide() 
        {
            if (m_SlideDelegate != null)
            {
                m_SlideDelegate();
            }
        }

        public void Change() 
        {
            if (m_ChangeDelegate != null)
            {
                m_ChangeDelegate();
            }
        }

        /// <summary>
        /// Resize, like every other forwarder, runs the handler on whatever thread the control's
        /// call arrives on.
        /// </summary>
        public void Resize() 
        {
            if (m_ResizeDelegate != null)
            {
                m_ResizeDelegate();
            }
        }

        /// <summary>
        /// Internal, so only this assembly creates sinks. The cookie starts at 0 and every delegate
        /// at null, so calls arriving before the provider assigns a delegate are dropped.
        /// </summary>
        internal __Slider_SinkHelper() 
        {
            m_dwCookie = 0;
            m_MouseUpDelegate = null;
            m_MouseMoveDelegate = null;
            m_MouseDownDelegate = null;
            m_KeyUpDelegate = null;
            m_KeyPressDelegate = null;
            m_KeyDownDelegate = null;
            m_DblClickDelegate = null;
            m_ClickDelegate = null;
            m_SlideDelegate = null;
            m_ChangeDelegate = null;
            m_ResizeDelegate = null;
        }
    }

    sealed partial class __Slider_EventProvider : IDisposable, __Slider_Event
    {
        /// <summary>
        /// Container taken from the event source in the constructor; it is kept for the provider's
        /// lifetime so Init can be repeated after a full disconnect.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Sinks currently advised, one per subscription. It is null whenever m_ConnectionPoint is
        /// null, and every add or remove reads or changes it under lock(this).
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// Null means not connected: set by Init on the first add, and cleared when the last sink
        /// is removed or on Dispose.
        /// </summary>
        private UCOMIConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// Builds the interface id from a fixed byte array, asks the container for the connection
        /// point of that interface, and starts an empty sink list. Callers run it only under the
        /// lock and only when m_ConnectionPoint is null.
        /// </summary>
        private void Init() 
        {
            System.Guid g = new System.Guid(new byte[16] {93,180,234,35,67,180,214,17,147,47,0,80,186,188,202,133});
            m_ConnectionPointContainer.FindConnectionPoint(ref g, out m_ConnectionPoint);
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }

        /// <summary>
        /// Subscribes one MouseUp handler: connects lazily, creates a dedicated sink, advises it,
        /// then records the cookie and handler. Adding the same handler twice advises two sinks, so
        /// it runs twice per event.
        /// </summary>
        public void add_MouseUp(__Slider_MouseUpEventHandler handler) 
        {
            lock (this)
            {
                if (m_ConnectionPoint == null) 
                {
                    Init();
                }
                __Slider_SinkHelper sink = new __Slider_SinkHelper();
                int cookie = 0;
                // Advise runs before the delegate is stored. If it throws, the sink never reaches
                // the list. An event fired between Advise and the assignment below meets a null
                // delegate and is skipped.
                m_ConnectionPoint.Advise(sink, out cookie);
                sink.m_dwCookie = cookie;
                sink.m_MouseUpDelegate = handler;
                m_aEventSinkHelpers.Add(sink);
            }
        }

        /// <summary>
        /// Unsubscribes one MouseUp handler by delegate equality. A null list gives count 0, so
        /// removing before any add does nothing. Sinks for other events never match, because their
        /// MouseUp field is null.
        /// </summary>
        public void remove_MouseUp(__Slider_MouseUpEventHandler handler) 
        {
            lock (this)
            {
                int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < count; i++)
                {
                    __Slider_SinkHelper sink = (__Slider_SinkHelper)m_aEventSinkHelpers[i];
                    if (sink.m_MouseUpDelegate != null && sink.m_MouseUpDelegate.Equals(handler))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(sink.m_dwCookie);
                        // count holds the size before RemoveAt, so count <= 1 means the list just
                        // became empty. For example, with one sink count is 1: it is removed, the
                        // connection point released and both fields nulled, so the next add calls
                        // Init again. With three sinks count is 3 and the connection stays.
                        if (count <= 1)
                        {
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        // Only the first matching sink is removed per call, so a handler added
                        // twice needs two removes. Stopping here also keeps the loop from reading
                        // past the shortened list.
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// Same lazy-connect and one-sink-per-handler pattern as add_MouseUp, storing the handler
        /// in the MouseMove field only.
        /// </summary>
        public void add_MouseMove(__Slider_MouseMoveEventHandler handler) 
        {
            lock (this)
            {
                if (m_ConnectionPoint == null) 
                {
                    Init();
                }
                __Slider_SinkHelper sink = new __Slider_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(sink, out cookie);
                sink.m_dwCookie = cookie;
                sink.m_MouseMoveDelegate = handler;
                m_aEventSinkHelpers.Add(sink);
            }
        }

        /// <summary>
        /// Mirrors remove_MouseUp, matching on the MouseMove field; the connection point is
        /// released only if this was the last sink of any event.
        /// </summary>
        public void remove_MouseMove(__Slider_MouseMoveEventHandler handler) 
        {
            lock (this)
            {
                int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < count; i++)
                {
                    __Slider_SinkHelper sink = (__Slider_SinkHelper)m_aEventSinkHelpers[i];
                    if (sink.m_MouseMoveDelegate != null && sink.m_MouseMoveDelegate.Equals(handler))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(sink.m_dwCookie);
                        if (count <= 1)
                        {
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// Every add_ method shares the same list and connection point, so a MouseDown subscription
        /// keeps the connection alive for other events too.
        /// </summary>
        public void add_MouseDown(__Slider_MouseDownEventHandler handler) 
        {
            lock (this)
            {
                if (m_ConnectionPoint == null) 
                {
                    Init();
                }
                __Slider_SinkHelper sink = new __Slider_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(sink, out cookie);
                sink.m_dwCookie = cookie;
                sink.m_MouseDownDelegate = handler;
                m_aEventSinkHelpers.Add(sink);
            }
        }

        /// <summary>
        /// Mirrors the other remove methods; if no sink's MouseDown delegate equals handler, the
        /// call changes nothing.
        /// </summary>
        public void remove_MouseDown(__Slider_MouseDownEventHandler handler) 
        {
            lock (this)
            {
                int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < count; i++)
                {
                    __Slider_SinkHelper sink = (__Slider_SinkHelper)m_aEventSinkHelpers[i];
                    if (sink.m_MouseDownDelegate != null && sink.m_MouseDownDelegate.Equals(handler))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(sink.m_dwCookie);
                        if (count <= 1)
                        {
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// KeyUp subscription follows the same steps: Init if needed, new sink, Advise, cookie,
        /// delegate, list.
        /// </summary>
        public void add_KeyUp(__Slider_KeyUpEventHandler handler) 
        {
            lock (this)
            {
                if (m_ConnectionPoint == null) 
                {
                    Init();
                }
                __Slider_SinkHelper sink = new __Slider_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(sink, out cookie);
                sink.m_dwCookie = cookie;
                sink.m_KeyUpDelegate = handler;
                m_aEventSinkHelpers.Add(sink);
            }
        }

        /// <summary>
        /// Mirrors remove_MouseUp for KeyUp.
        /// </summary>
        public void remove_KeyUp(__Slider_KeyUpEventHandler handler) 
        {
            lock (this)
            {
                int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < count; i++)
                {
                    __Slider_SinkHelper sink = (__Slider_SinkHelper)m_aEventSinkHelpers[i];
                    if (sink.m_KeyUpDelegate != null && sink.m_KeyUpDelegate.Equals(handler))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(sink.m_dwCookie);
                        if (count <= 1)
                        {
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// Subscribes a KeyPress handler on its own sink; the handler can rewrite KeyAscii through
        /// the sink's ref forwarding.
        /// </summary>
        public void add_KeyPress(__Slider_KeyPressEventHandler handler) 
        {
            lock (this)
            {
                if (m_ConnectionPoint == null) 
                {
                    Init();
                }
                __Slider_SinkHelper sink = new __Slider_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(sink, out cookie);
                sink.m_dwCookie = cookie;
                sink.m_KeyPressDelegate = handler;
                m_aEventSinkHelpers.Add(sink);
            }
        }

        /// <summary>
        /// Mirrors remove_MouseUp for KeyPress.
        /// </summary>
        public void remove_KeyPress(__Slider_KeyPressEventHandler handler) 
        {
            lock (this)
            {
                int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < count; i++)
                {
                    __Slider_SinkHelper sink = (__Slider_SinkHelper)m_aEventSinkHelpers[i];
                    if (sink.m_KeyPressDelegate != null && sink.m_KeyPressDelegate.Equals(handler))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(sink.m_dwCookie);
                        if (count <= 1)
                        {
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// Subscribes a KeyDown handler on its own sink.
        /// </summary>
        public void add_KeyDown(__Slider_KeyDownEventHandler handler) 
        {
            lock (this)
            {
                if (m_ConnectionPoint == null) 
                {
                    Init();
                }
                __Slider_SinkHelper sink = new __Slider_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(sink, out cookie);
                sink.m_dwCookie = cookie;
                sink.m_KeyDownDelegate = handler;
                m_aEventSinkHelpers.Add(sink);
            }
        }

        /// <summary>
        /// Mirrors remove_MouseUp for KeyDown.
        /// </summary>
        public void remove_KeyDown(__Slider_KeyDownEventHandler handler) 
        {
            lock (this)
            {
                int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < count; i++)
                {
                    __Slider_SinkHelper sink = (__Slider_SinkHelper)m_aEventSinkHelpers[i];
                    if (sink.m_KeyDownDelegate != null && sink.m_KeyDownDelegate.Equals(handler))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(sink.m_dwCookie);
                        if (count <= 1)
                        {
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// Subscribes a DblClick handler on its own sink.
        /// </summary>
        public void add_DblClick(__Slider_DblClickEventHandler handler) 
        {
            lock (this)
            {
                if (m_ConnectionPoint == null) 
                {
                    Init();
                }
                __Slider_SinkHelper sink = new __Slider_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(sink, out cookie);
                sink.m_dwCookie = cookie;
                sink.m_DblClickDelegate = handler;
                m_aEventSinkHelpers.Add(sink);
            }
        }

        /// <summary>
        /// Mirrors remove_MouseUp for DblClick.
        /// </summary>
        public void remove_DblClick(__Slider_DblClickEventHandler handler) 
        {
            lock (this)
            {
                int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < count; i++)
                {
                    __Slider_SinkHelper sink = (__Slider_SinkHelper)m_aEventSinkHelpers[i];
                    if (sink.m_DblClickDelegate != null && sink.m_DblClickDelegate.Equals(handler))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(sink.m_dwCookie);
                        if (count <= 1)
                        {
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// Subscribes a Click handler on its own sink.
        /// </summary>
        public void add_Click(__Slider_ClickEventHandler handler) 
        {
            lock (this)
            {
                if (m_ConnectionPoint == null) 
                {
                    Init();
                }
                __Slider_SinkHelper sink = new __Slider_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(sink, out cookie);
                sink.m_dwCookie = cookie;
                sink.m_ClickDelegate = handler;
                m_aEventSinkHelpers.Add(sink);
            }
        }

        /// <summary>
        /// Mirrors remove_MouseUp for Click.
        /// </summary>
        public void remove_Click(__Slider_ClickEventHandler handler) 
        {
            lock (this)
            {
                int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < count; i++)
                {
                    __Slider_SinkHelper sink = (__Slider_SinkHelper)m_aEventSinkHelpers[i];
                    if (sink.m_ClickDelegate != null && sink.m_ClickDelegate.Equals(handler))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(sink.m_dwCookie);
                        if (count <= 1)
                        {
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// Subscribes a Slide handler on its own sink.
        /// </summary>
        public void add_Slide(__Slider_SlideEventHandler handler) 
        {
            lock (this)
            {
                if (m_ConnectionPoint == null) 
                {
                    Init();
                }
                __Slider_SinkHelper sink = new __Slider_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(sink, out cookie);
                sink.m_dwCookie = cookie;
                sink.m_SlideDelegate = handler;
                m_aEventSinkHelpers.Add(sink);
            }
        }

        /// <summary>
        /// Mirrors remove_MouseUp for Slide.
        /// </summary>
        public void remove_Slide(__Slider_SlideEventHandler handler) 
        {
            lock (this)
            {
                int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < count; i++)
                {
                    __Slider_SinkHelper sink = (__Slider_SinkHelper)m_aEventSinkHelpers[i];
                    if (sink.m_SlideDelegate != null && sink.m_SlideDelegate.Equals(handler))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(sink.m_dwCookie);
                        if (count <= 1)
                        {
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// Subscribes a Change handler on its own sink.
        /// </summary>
        public void add_Change(__Slider_ChangeEventHandler handler) 
        {
            lock (this)
            {
                if (m_ConnectionPoint == null) 
                {
                    Init();
                }
                __Slider_SinkHelper sink = new __Slider_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(sink, out cookie);
                sink.m_dwCookie = cookie;
                sink.m_ChangeDelegate = handler;
                m_aEventSinkHelpers.Add(sink);
            }
        }

        /// <summary>
        /// Mirrors remove_MouseUp for Change.
        /// </summary>
        public void remove_Change(__Slider_ChangeEventHandler handler) 
        {
            lock (this)
            {
                int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < count; i++)
                {
                    __Slider_SinkHelper sink = (__Slider_SinkHelper)m_aEventSinkHelpers[i];
                    if (sink.m_ChangeDelegate != null && sink.m_ChangeDelegate.Equals(handler))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(sink.m_dwCookie);
                        if (count <= 1)
                        {
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// Subscribes a Resize handler on its own sink.
        /// </summary>
        public void add_Resize(__Slider_ResizeEventHandler handler) 
        {
            lock (this)
            {
                if (m_ConnectionPoint == null) 
                {
                    Init();
                }
                __Slider_SinkHelper sink = new __Slider_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(sink, out cookie);
                sink.m_dwCookie = cookie;
                sink.m_ResizeDelegate = handler;
                m_aEventSinkHelpers.Add(sink);
            }
        }

        /// <summary>
        /// Mirrors remove_MouseUp for Resize; after it empties the list, the next add of any event
        /// reconnects.
        /// </summary>
        public void remove_Resize(__Slider_ResizeEventHandler handler) 
        {
            lock (this)
            {
                int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < count; i++)
                {
                    __Slider_SinkHelper sink = (__Slider_SinkHelper)m_aEventSinkHelpers[i];
                    if (sink.m_ResizeDelegate != null && sink.m_ResizeDelegate.Equals(handler))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(sink.m_dwCookie);
                        if (count <= 1)
                        {
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// Only stores the event source as a connection-point container; no connection is made
        /// until the first add. A source without that interface makes the cast throw
        /// InvalidCastException.
        /// </summary>
        public __Slider_EventProvider(object eventSource) 
        {
            m_ConnectionPointContainer = (UCOMIConnectionPointContainer)eventSource;
        }

        /// <summary>
        /// Detaches every remaining sink by its cookie, releases the connection point and clears
        /// both fields. A second call finds m_ConnectionPoint null and skips that work.
        /// SuppressFinalize runs after the lock is released.
        /// </summary>
        public void Dispose() 
        {
            lock (this)
            {
                if (m_ConnectionPoint != null)
                {
                    foreach (__Slider_SinkHelper sink in m_aEventSinkHelpers)
                    {
                        m_ConnectionPoint.Unadvise(sink.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(m_ConnectionPoint);
                    m_ConnectionPoint = null;
                    m_aEventSinkHelpers = null;
                }
            }
            GC.SuppressFinalize(this);
        }
    }

    /// <summary>
    /// ComImport class whose Guid is the control's CLSID, so new SliderClass() creates the COM
    /// object. ComSourceInterfaces names __Slider as its event source in a null-separated,
    /// double-null-terminated list. FLicensed marks creation as subject to licensing, and FControl
    /// marks the class as a control.
    /// </summary>
    [ComImport]
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("6ADFDAE0-1AAA-11D4-A9AC-B761E1FFB47A")]
    [ComSourceInterfaces("garteTia.__Slider\0\0")]
    [TypeLibType(TypeLibTypeFlags.FLicensed | TypeLibTypeFlags.FControl)]
    public class SliderClass : _Slider, Slider, __Slider_Event
    {
        /// <summary>
        /// Extern members have no managed body; the runtime implements each by forwarding to the
        /// COM object, using the same DispId as the matching _Slider member.
        /// </summary>
        [DispId(0x6803004B)]
        public virtual extern bool AutoRedraw { get; set; }
        [DispId(0x6803004A)]
        public virtual extern stdole.StdPicture MouseIcon { get; set; }
        [DispId(0x68030049)]
        public virtual extern VBRUN.MousePointerConstants MousePointer { get; set; }
        [DispId(0x68030048)]
        public virtual extern uint BackColor { get; set; }
        /// <summary>
        /// Enabled keeps the stock DISPID here too, so both declarations bind to the same property.
        /// </summary>
        [DispId(-514)]
        public virtual extern bool Enabled { get; set; }
        [DispId(0x68030047)]
        public virtual extern int BorderWidth { get; set; }
        [DispId(0x68030046)]
        public virtual extern uint BorderColor { get; set; }
        [DispId(0x68030045)]
        public virtual extern int OutLineStyle { get; set; }
        [DispId(0x68030044)]
        public virtual extern int InLineStyle { get; set; }
        [DispId(0x68030043)]
        public virtual extern uint BorderLight { get; set; }
        [DispId(0x68030042)]
        public virtual extern uint BorderShadow { get; set; }
        [DispId(0x68030041)]
        public virtual extern int OutLineWidth { get; set; }
        [DispId(0x68030040)]
        public virtual extern int InLineWidth { get; set; }
        [DispId(0x6803003F)]
        public virtual extern stdole.StdPicture BackPicture { get; set; }
        [DispId(0x6803003E)]
        public virtual extern double BarStart { get; set; }
        [DispId(0x6803003D)]
        public virtual extern double BarEnd { get; set; }
        [DispId(0x6803003C)]
        public virtual extern double BarInner { get; set; }
        [DispId(0x6803003B)]
        public virtual extern double BarOuter { get; set; }
        [DispId(0x6803003A)]
        public virtual extern int BarStyle { get; set; }
        [DispId(0x68030039)]
        public virtual extern int OffLibrary { get; set; }
        [DispId(0x68030038)]
        public virtual extern stdole.StdPicture OffPicture { get; set; }
        [DispId(0x68030037)]
        public virtual extern uint OffColor { get; set; }
        [DispId(0x68030036)]
        public virtual extern int OnLibrary { get; set; }
        [DispId(0x68030035)]
        public virtual extern uint OnColor { get; set; }
        [DispId(0x68030034)]
        public virtual extern stdole.StdPicture OnPicture { get; set; }
        [DispId(0x68030033)]
        public virtual extern int KnobStyle { get; set; }
        [DispId(0x68030032)]
        public virtual extern int KnobLibrary { get; set; }
        [DispId(0x68030031)]
        public virtual extern uint KnobColor { get; set; }
        [DispId(0x68030030)]
        public virtual extern stdole.StdPicture KnobPicture { get; set; }
        [DispId(0x6803002F)]
        public virtual extern double KnobInner { get; set; }
        [DispId(0x6803002E)]
        public virtual extern double KnobOuter { get; set; }
        [DispId(0x6803002D)]
        public virtual extern int KnobWidth { get; set; }
        [DispId(0x6803002C)]
        public virtual extern double Max { get; set; }
        [DispId(0x6803002B)]
        public virtual extern double Min { get; set; }
        [DispId(0x6803002A)]
        public virtual extern double Value { get; set; }
        [DispId(0x68030029)]
        public virtual extern bool SnapEnabled { get; set; }
        [DispId(0x68030028)]
        public virtual extern int Orientation { get; set; }
        [DispId(0x68030027)]
        public virtual extern int Direction { get; set; }
        [DispId(0x68030026)]
        public virtual extern double SnapValue { get; set; }
        [DispId(0x68030025)]
        public virtual extern double DigitalX { get; set; }
        [DispId(0x68030024)]
        public virtual extern double DigitalY { get; set; }
        [DispId(0x68030023)]
        public virtual extern int DigitalFontID { get; set; }
        [DispId(0x68030022)]
        public virtual extern uint DigitalColor { get; set; }
        [DispId(0x68030021)]
        public virtual extern int DigitalStyle { get; set; }
        [DispId(0x68030020)]
        public virtual extern int DigitalDecimals { get; set; }
        [DispId(0x6803001F)]
        public virtual extern int MouseControl { get; set; }
        [DispId(0x6803001E)]
        public virtual extern int TicNum { get; set; }
        [DispId(0x6803001D)]
        public virtual extern int TicID { get; set; }
        [DispId(0x6803001C)]
        public virtual extern uint TicLineColor { get; set; }
        [DispId(0x6803001B)]
        public virtual extern int TicLineNum { get; set; }
        [DispId(0x6803001A)]
        public virtual extern int TicLineWidth { get; set; }
        [DispId(0x68030019)]
        public virtual extern double TicLineOuter { get; set; }
        [DispId(0x68030018)]
        public virtual extern double TicLineInner { get; set; }
        [DispId(0x68030017)]
        public virtual extern int TicLineStyle { get; set; }
        [DispId(0x68030016)]
        public virtual extern uint TicNumberColor { get; set; }
        [DispId(0x68030015)]
        public virtual extern int TicNumberFontID { get; set; }
        [DispId(0x68030014)]
        public virtual extern string TicNumberFormat { get; set; }
        [DispId(0x68030013)]
        public virtual extern bool TicNumerical { get; set; }
        [DispId(0x68030012)]
        public virtual extern double TicNumberPosition { get; set; }
        [DispId(0x68030011)]
        public virtual extern double TicMaxNumber { get; set; }
        [DispId(0x68030010)]
        public virtual extern double TicMinNumber { get; set; }
        [DispId(0x6803000F)]
        public virtual extern double TicEnd { get; set; }
        [DispId(0x6803000E)]
        public virtual extern double TicStart { get; set; }
        [DispId(0x6803000D)]
        public virtual extern int CaptionNum { get; set; }
        [DispId(0x6803000C)]
        public virtual extern int CaptionID { get; set; }
        [DispId(0x6803000B)]
        public virtual extern string CaptionText { get; set; }
        [DispId(0x6803000A)]
        public virtual extern uint CaptionColor { get; set; }
        [DispId(0x68030009)]
        public virtual extern int CaptionFontID { get; set; }
        [DispId(0x68030008)]
        public virtual extern double CaptionX { get; set; }
        [DispId(0x68030007)]
        public virtual extern double CaptionY { get; set; }
        [DispId(0x68030006)]
        public virtual extern double CaptionAngle { get; set; }
        [DispId(0x68030005)]
        public virtual extern int FontNum { get; set; }
        [DispId(0x68030004)]
        public virtual extern int FontID { get; set; }
        /// <summary>
        /// Font is the stock DISPID property, matching the _Slider declaration.
        /// </summary>
        [DispId(-512)]
        public virtual extern stdole.StdFont Font { get; set; }
        /// <summary>
        /// hWnd, hDC and Image expose only getters, exactly as in _Slider.
        /// </summary>
        [DispId(0x68030003)]
        public virtual extern int hWnd { get; }
        [DispId(0x68030002)]
        public virtual extern int hDC { get; }
        [DispId(0x68030001)]
        public virtual extern stdole.StdPicture Image { get; }
        [DispId(0x68030000)]
        public virtual extern string LibraryDescription { get; set; }
        /// <summary>
        /// ShowAbout, LoadFromLibrary and Refresh are the only methods; each is invoked on the COM
        /// object by the DispId listed above it.
        /// </summary>
        [DispId(-552)]
        public virtual extern void ShowAbout();
        /// <summary>
        /// The BSTR marshaling matches _Slider.LoadFromLibrary, so calls through the class or the
        /// interface pass Description the same way.
        /// </summary>
        [DispId(0x6002404C)]
        public virtual extern int LoadFromLibrary([In, MarshalAs(UnmanagedType.BStr)] string Description);
        [DispId(0x6002404D)]
        public virtual extern void Refresh();
    }
}
