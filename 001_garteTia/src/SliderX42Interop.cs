using System;
using System.Runtime.InteropServices;
namespace garteTia
{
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

    [ComImport, Guid("23EAB45C-B443-11D6-932F-0050BABCCA85")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FHidden)]
    public interface _Slider
    {
        [DispId(-552)]
        void ShowAbout();
        [DispId(0x6002404C)]
        int LoadFromLibrary([In, MarshalAs(UnmanagedType.BStr)] string Description);
        [DispId(0x6002404D)]
        void Refresh();
    }

    [ComImport, Guid("23EAB45C-B443-11D6-932F-0050BABCCA85"), CoClass(typeof(SliderClass))]
    public interface Slider : _Slider, __Slider_Event
    {
    }

    [ComEventInterface(typeof(__Slider), typeof(__Slider_EventProvider))]
    [ComVisible(false), TypeLibType(TypeLibTypeFlags.FHidden)]
    public interface __Slider_Event
    {
    }

    [ComVisible(false)]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    public delegate void __Slider_ClickEventHandler();

    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ComVisible(false)]    
    public delegate void __Slider_DblClickEventHandler();

    [TypeLibType(TypeLibTypeFlags.FHidden), ComVisible(false)]
    public delegate void __Slider_KeyDownEventHandler([In, Out] ref short KeyCode, [In, Out] ref short Shift);

    [ComVisible(false), TypeLibType(TypeLibTypeFlags.FHidden)]
    public delegate void __Slider_KeyPressEventHandler([In, Out] ref short KeyAscii);

    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ComVisible(false)]
    public delegate void __Slider_KeyUpEventHandler([In, Out] ref short KeyCode, [In, Out] ref short Shift);

    [TypeLibType(TypeLibTypeFlags.FHidden), ComVisible(false)]
    public delegate void __Slider_ChangeEventHandler();

    [ClassInterface(ClassInterfaceType.None)]
    public sealed class __Slider_SinkHelper : __Slider
    {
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
        public int m_dwCookie;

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

        public void Resize() 
        {
            if (m_ResizeDelegate != null)
            {
                m_ResizeDelegate();
            }
        }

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
        private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
        private System.Collections.ArrayList m_aEventSinkHelpers;
        private UCOMIConnectionPoint m_ConnectionPoint;

        private void Init() 
        {
            UCOMIConnectionPoint pCP = null;
            System.Guid g = new System.Guid(new byte[16] {93,180,234,35,67,180,214,17,147,47,0,80,186,188,202,133});
            m_ConnectionPointContainer.FindConnectionPoint(ref g, out pCP);
            m_ConnectionPoint = (UCOMIConnectionPoint)pCP;
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }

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
                m_ConnectionPoint.Advise(sink, out cookie);
                sink.m_dwCookie = cookie;
                sink.m_MouseUpDelegate = handler;
                m_aEventSinkHelpers.Add(sink);
            }
        }

        public void remove_MouseUp(__Slider_MouseUpEventHandler handler) 
        {
            lock (this)
            {
                int count = m_aEventSinkHelpers.Count;
                for (int i = 0; i < count; i++)
                {
                    __Slider_SinkHelper sink = (__Slider_SinkHelper)m_aEventSinkHelpers[i];
                    if (sink.m_MouseUpDelegate != null && sink.m_MouseUpDelegate.Equals(handler))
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

        public void remove_MouseMove(__Slider_MouseMoveEventHandler handler) 
        {
            lock (this)
            {
                int count = m_aEventSinkHelpers.Count;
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

        public void remove_MouseDown(__Slider_MouseDownEventHandler handler) 
        {
            lock (this)
            {
                int count = m_aEventSinkHelpers.Count;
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

        public void remove_KeyUp(__Slider_KeyUpEventHandler handler) 
        {
            lock (this)
            {
                int count = m_aEventSinkHelpers.Count;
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

        public void remove_KeyPress(__Slider_KeyPressEventHandler handler) 
        {
            lock (this)
            {
                int count = m_aEventSinkHelpers.Count;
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

        public void remove_KeyDown(__Slider_KeyDownEventHandler handler) 
        {
            lock (this)
            {
                int count = m_aEventSinkHelpers.Count;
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

        public void remove_DblClick(__Slider_DblClickEventHandler handler) 
        {
            lock (this)
            {
                int count = m_aEventSinkHelpers.Count;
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

        public void remove_Click(__Slider_ClickEventHandler handler) 
        {
            lock (this)
            {
                int count = m_aEventSinkHelpers.Count;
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

        public void remove_Slide(__Slider_SlideEventHandler handler) 
        {
            lock (this)
            {
                int count = m_aEventSinkHelpers.Count;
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

        public void remove_Change(__Slider_ChangeEventHandler handler) 
        {
            lock (this)
            {
                int count = m_aEventSinkHelpers.Count;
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

        public void remove_Resize(__Slider_ResizeEventHandler handler) 
        {
            lock (this)
            {
                int count = m_aEventSinkHelpers.Count;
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

        public __Slider_EventProvider(object eventSource) 
        {
            m_ConnectionPointContainer = (UCOMIConnectionPointContainer)eventSource;
        }

        public void Dispose() 
        {
            Finalize();
            GC.SuppressFinalize(this);
        }
    }

    [ComImport]
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("6ADFDAE0-1AAA-11D4-A9AC-B761E1FFB47A")]
    [ComSourceInterfaces("garteTia.__Slider\0\0")]
    [TypeLibType(TypeLibTypeFlags.FLicensed | TypeLibTypeFlags.FControl)]
    public class SliderClass : _Slider, Slider, __Slider_Event
    {
        [DispId(-552)]
        public virtual extern void ShowAbout();
        [DispId(0x6002404C)]
        public virtual extern int LoadFromLibrary([In, MarshalAs(UnmanagedType.BStr)] string Description);
        [DispId(0x6002404D)]
        public virtual extern void Refresh();
    }
}
