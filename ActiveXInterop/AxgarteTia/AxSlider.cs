/*
 * Hosts an ActiveX slider control inside Windows Forms through AxHost and exposes its many
 * appearance, range, tick, caption and font settings as .NET properties. Each property forwards to
 * the typed ocx reference that AttachInterfaces stores, converting OLE colors, pictures and fonts
 * to and from System.Drawing types along the way. Without ocx they throw
 * InvalidActiveXStateException, except Enabled and Font, which fall back to the base Control
 * values. CreateSink connects an event multicaster to the control's __Slider interface. The
 * internal Raise methods pass incoming events to the delegates stored by the public event
 * accessors, and DetachSink breaks that connection on teardown.
 */
using System;
using System.Windows.Forms;
using System.ComponentModel;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using VBRUN;
using garteTia;

namespace AxgarteTia
{

    [DefaultEvent("ResizeEvent")]
    [DesignTimeVisible(true)]
    [AxHost.Clsid("{6adfdae0-1aaa-11d4-a9ac-b761e1ffb47a}")]
    public class AxSlider : AxHost
    {

        /// <summary>
        /// Null until AttachInterfaces succeeds. Every forwarding member except Enabled and Font
        /// refuses to run without it.
        /// </summary>
        private _Slider ocx;


        /// <summary>
        /// Created in CreateSink with a reference to this control and registered as the event sink
        /// for the __Slider interface.
        /// </summary>
        private AxSliderEventMulticaster eventMulticaster;

        /// <summary>
        /// Connection to the control's event source. DetachSink calls Disconnect on it, and it
        /// stays null if CreateSink failed first.
        /// </summary>
        private AxHost.ConnectionPointCookie cookie;

        #region Delegates

        /// <summary>
        /// One delegate field per event. Null means no subscribers, which each Raise method checks
        /// before invoking.
        /// </summary>
        private __Slider_MouseUpEventHandler mouseUpHandler;
        private __Slider_MouseMoveEventHandler mouseMoveHandler;
        private __Slider_MouseDownEventHandler mouseDownHandler;
        private __Slider_KeyUpEventHandler keyUpHandler;
        private __Slider_KeyPressEventHandler keyPressHandler;
        private __Slider_KeyDownEventHandler keyDownHandler;
        /// <summary>
        /// DblClick, Click, Slide, Change and Resize use plain EventHandler, so their handlers get
        /// EventArgs with no slider data. Handlers that need state must read properties such as
        /// Value themselves.
        /// </summary>
        private System.EventHandler dblClickHandler;
        private System.EventHandler clickHandler;
        private System.EventHandler slideHandler;
        private System.EventHandler changeHandler;
        private System.EventHandler resizeHandler;

        #endregion
        /// <summary>
        /// Passes the class id from the Clsid attribute, without braces, so AxHost creates that COM
        /// control. The about-box delegate is ShowAbout, which checks ocx, so asking for the about
        /// box before the control exists throws InvalidActiveXStateException.
        /// </summary>
        public AxSlider()
            : base("6adfdae0-1aaa-11d4-a9ac-b761e1ffb47a")
        {
            // This call is required by the ActiveX(TM) Control Importer
            SetAboutBoxDelegate(new AxHost.AboutBoxDelegate(ShowAbout));
        }
        #region Properties


        /// <summary>
        /// Bool forwarded unchanged in both directions. The wrapper keeps no copy, so each read
        /// asks the control again.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027147)]
        public virtual bool AutoRedraw
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("AutoRedraw",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.AutoRedraw;
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("AutoRedraw",
                    AxHost.ActiveXInvokeKind.PropertySet);
                ocx.AutoRedraw = value;
            }
        }

        /// <summary>
        /// The getter turns the control's picture object into a System.Drawing.Image with
        /// GetPictureFromIPicture. The setter does the reverse and casts the result to
        /// stdole.StdPicture, the type the COM property takes.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027146)]
        [ComAliasName("stdole.StdPicture")]
        public virtual Image MouseIcon
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("MouseIcon", 
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return AxHost.GetPictureFromIPicture(ocx.MouseIcon);
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("MouseIcon", 
                    AxHost.ActiveXInvokeKind.PropertySet);
                ocx.MouseIcon = (stdole.StdPicture)AxHost.GetIPictureFromPicture(value);
            }
        }
        /// <summary>
        /// Uses the MousePointerConstants enum from the VBRUN library directly with no conversion,
        /// so values map one to one onto the control's pointer setting.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027145)]
        public virtual MousePointerConstants MousePointer
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("MousePointer",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.MousePointer;
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("MousePointer",
                    AxHost.ActiveXInvokeKind.PropertySet);
                ocx.MousePointer = value;
            }
        }

        /// <summary>
        /// The Ctl prefix keeps this from replacing Control.BackColor. It reads and writes the
        /// control's own BackColor as an OLE color, so changing Control.BackColor does not reach
        /// the control through this member.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [ComAliasName("System.UInt32")]
        [DispId(1745027144)]
        public virtual Color CtlBackColor
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("CtlBackColor",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                // GetColorFromOleColor turns the unsigned OLE value, laid out as 0x00BBGGRR, into
                // a Color. For example, 255 (0x000000FF) comes back as R=255, G=0, B=0, fully
                // opaque.
                return AxHost.GetColorFromOleColor(ocx.BackColor);
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("CtlBackColor",
                    AxHost.ActiveXInvokeKind.PropertySet);
                // GetOleColorFromColor goes the other way and drops alpha. Color.FromArgb(128, 0,
                // 0, 255) becomes 0x00FF0000, that is 16711680, and reads back as opaque blue.
                ocx.BackColor = AxHost.GetOleColorFromColor(value);
            }
        }

        /// <summary>
        /// Overrides Control.Enabled instead of adding a new member. Unlike the other properties it
        /// never throws: without a live control, or while AxHost's PropsValid says properties are
        /// not yet valid, it reports the base Control value.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(-514)]
        [Browsable(true)]
        public override bool Enabled
        {
            get
            {
                if ((ocx != null) && base.PropsValid())
                {
                    return ocx.Enabled;
                }
                else
                {
                    return base.Enabled;
                }
            }
            set
            {
                // The base value is set first, so the Control state is right even when ocx is
                // still null and the COM call below is skipped.
                base.Enabled = value;

                if (null != ocx)
                {
                    ocx.Enabled = value;
                }

            }

        }

        /// <summary>
        /// Int forwarded unchanged, with no range or sign check here, so negative or very large
        /// widths pass straight through.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027143)]
        public virtual int BorderWidth
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("BorderWidth",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.BorderWidth;
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("BorderWidth",
                    AxHost.ActiveXInvokeKind.PropertySet);
                ocx.BorderWidth = value;
            }
        }

        /// <summary>
        /// Converted like CtlBackColor. The ComAliasName marks the COM type as an unsigned 32-bit
        /// OLE color, which is what GetOleColorFromColor produces.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [ComAliasName("System.UInt32")]
        [DispId(1745027142)]
        public virtual Color BorderColor
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("BorderColor",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return AxHost.GetColorFromOleColor(ocx.BorderColor);
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("BorderColor",
                    AxHost.ActiveXInvokeKind.PropertySet);
                ocx.BorderColor = AxHost.GetOleColorFromColor(value);
            }
        }

        /// <summary>
        /// Style codes are plain ints with no enum in this wrapper, and they are forwarded without
        /// validation.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027141)]
        public virtual int OutLineStyle
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("OutLineStyle",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.OutLineStyle;
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("OutLineStyle",
                    AxHost.ActiveXInvokeKind.PropertySet);
                ocx.OutLineStyle = value;
            }
        }

        /// <summary>
        /// Int style code forwarded as is, set independently of OutLineStyle.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027140)]
        public virtual int InLineStyle
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("InLineStyle",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.InLineStyle;
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("InLineStyle",
                    AxHost.ActiveXInvokeKind.PropertySet);
                ocx.InLineStyle = value;
            }
        }

        /// <summary>
        /// Goes through the OLE color round trip. A value set here and read back loses its alpha,
        /// so a translucent color returns fully opaque.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [ComAliasName("System.UInt32")]
        [DispId(1745027139)]
        public virtual Color BorderLight
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("BorderLight",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return AxHost.GetColorFromOleColor(ocx.BorderLight);
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("BorderLight",
                    AxHost.ActiveXInvokeKind.PropertySet);
                ocx.BorderLight = AxHost.GetOleColorFromColor(value);
            }
        }

        /// <summary>
        /// Same OLE color conversion as BorderLight. The two are independent, and neither setter
        /// derives one from the other.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027138)]
        [ComAliasName("System.UInt32")]
        public virtual Color BorderShadow
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("BorderShadow",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return AxHost.GetColorFromOleColor(ocx.BorderShadow);
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("BorderShadow",
                    AxHost.ActiveXInvokeKind.PropertySet);
                ocx.BorderShadow = AxHost.GetOleColorFromColor(value);
            }
        }

        /// <summary>
        /// Int forwarded unchanged. Nothing is cached, so the getter returns whatever the control
        /// holds at that moment.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027137)]
        public virtual int OutLineWidth
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("OutLineWidth",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.OutLineWidth;
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("OutLineWidth",
                    AxHost.ActiveXInvokeKind.PropertySet);
                ocx.OutLineWidth = value;
            }
        }

        /// <summary>
        /// Int forwarded unchanged, independently of OutLineWidth.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027136)]
        public virtual int InLineWidth
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("InLineWidth",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.InLineWidth;
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("InLineWidth",
                    AxHost.ActiveXInvokeKind.PropertySet);
                ocx.InLineWidth = value;
            }
        }

        /// <summary>
        /// Picture conversion as in MouseIcon: the control's picture object becomes an Image on
        /// read, and the Image becomes a StdPicture on write.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027135)]
        [ComAliasName("stdole.StdPicture")]
        public virtual Image BackPicture
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("BackPicture",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return AxHost.GetPictureFromIPicture(ocx.BackPicture);
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("BackPicture",
                    AxHost.ActiveXInvokeKind.PropertySet);
                ocx.BackPicture = (stdole.StdPicture)AxHost.GetIPictureFromPicture(value);
            }
        }

        /// <summary>
        /// Double forwarded unchanged. BarStart, BarEnd, BarInner and BarOuter are each set on
        /// their own, so nothing here keeps start before end or inner inside outer.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027134)]
        public virtual double BarStart
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("BarStart",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.BarStart;
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("BarStart",
                    AxHost.ActiveXInvokeKind.PropertySet);
                ocx.BarStart = value;
            }
        }

        /// <summary>
        /// Setting BarEnd below BarStart is passed on as is.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027133)]
        public virtual double BarEnd
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("BarEnd",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.BarEnd;
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("BarEnd",
                    AxHost.ActiveXInvokeKind.PropertySet);
                ocx.BarEnd = value;
            }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027132)]
        public virtual double BarInner
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("BarInner",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.BarInner;
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("BarInner",
                    AxHost.ActiveXInvokeKind.PropertySet);
                ocx.BarInner = value;
            }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027131)]
        public virtual double BarOuter
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("BarOuter",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.BarOuter;
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("BarOuter",
                    AxHost.ActiveXInvokeKind.PropertySet);
                ocx.BarOuter = value;
            }
        }

        /// <summary>
        /// Int style code with no enum in this wrapper, forwarded without validation.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027130)]
        public virtual int BarStyle
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("BarStyle",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.BarStyle;
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("BarStyle",
                    AxHost.ActiveXInvokeKind.PropertySet);
                ocx.BarStyle = value;
            }
        }

        /// <summary>
        /// OffLibrary, OnLibrary and KnobLibrary are ints forwarded as is. This wrapper does not
        /// link them to the matching picture properties or to LoadFromLibrary.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027129)]
        public virtual int OffLibrary
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("OffLibrary",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.OffLibrary;
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("OffLibrary",
                    AxHost.ActiveXInvokeKind.PropertySet);
                ocx.OffLibrary = value;
            }
        }

        /// <summary>
        /// Image converted to a StdPicture on write and back to an Image on read, the same way as
        /// BackPicture.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027128)]
        [ComAliasName("stdole.StdPicture")]
        public virtual Image OffPicture
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("OffPicture",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return AxHost.GetPictureFromIPicture(ocx.OffPicture);
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("OffPicture",
                    AxHost.ActiveXInvokeKind.PropertySet);
                ocx.OffPicture = (stdole.StdPicture)AxHost.GetIPictureFromPicture(value);
            }
        }

        /// <summary>
        /// OLE color conversion. For example, Color.FromArgb(0, 128, 0) is sent as 0x00008000, that
        /// is 32768.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027127)]
        [ComAliasName("System.UInt32")]
        public virtual Color OffColor
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("OffColor",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return AxHost.GetColorFromOleColor(ocx.OffColor);
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("OffColor",
                    AxHost.ActiveXInvokeKind.PropertySet);
                ocx.OffColor = AxHost.GetOleColorFromColor(value);
            }
        }

        /// <summary>
        /// Int forwarded unchanged, independently of OffLibrary.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027126)]
        public virtual int OnLibrary
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("OnLibrary",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.OnLibrary;
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("OnLibrary",
                    AxHost.ActiveXInvokeKind.PropertySet);
                ocx.OnLibrary = value;
            }
        }

        /// <summary>
        /// OLE color conversion. For example, Color.FromArgb(255, 255, 255) is sent as 0x00FFFFFF,
        /// that is 16777215.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027125)]
        [ComAliasName("System.UInt32")]
        public virtual Color OnColor
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("OnColor",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return AxHost.GetColorFromOleColor(ocx.OnColor);
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("OnColor",
                    AxHost.ActiveXInvokeKind.PropertySet);
                ocx.OnColor = AxHost.GetOleColorFromColor(value);
            }
        }

        /// <summary>
        /// Picture conversion in both directions, as for OffPicture.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027124)]
        [ComAliasName("stdole.StdPicture")]
        public virtual Image OnPicture
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("OnPicture",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return AxHost.GetPictureFromIPicture(ocx.OnPicture);
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("OnPicture",
                    AxHost.ActiveXInvokeKind.PropertySet);
                ocx.OnPicture = (stdole.StdPicture)AxHost.GetIPictureFromPicture(value);
            }
        }

        /// <summary>
        /// Int style code forwarded without validation.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027123)]
        public virtual int KnobStyle
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("KnobStyle",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.KnobStyle;
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("KnobStyle",
                    AxHost.ActiveXInvokeKind.PropertySet);
                ocx.KnobStyle = value;
            }
        }

        /// <summary>
        /// Int forwarded unchanged; it is not tied to KnobPicture here.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027122)]
        public virtual int KnobLibrary
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("KnobLibrary",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.KnobLibrary;
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("KnobLibrary",
                    AxHost.ActiveXInvokeKind.PropertySet);
                ocx.KnobLibrary = value;
            }
        }

        /// <summary>
        /// OLE color conversion; alpha is dropped on write.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027121)]
        [ComAliasName("System.UInt32")]
        public virtual Color KnobColor
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("KnobColor",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return AxHost.GetColorFromOleColor(ocx.KnobColor);
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("KnobColor",
                    AxHost.ActiveXInvokeKind.PropertySet);
                ocx.KnobColor = AxHost.GetOleColorFromColor(value);
            }
        }

        /// <summary>
        /// Picture conversion in both directions, as for BackPicture.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027120)]
        [ComAliasName("stdole.StdPicture")]
        public virtual Image KnobPicture
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("KnobPicture",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return AxHost.GetPictureFromIPicture(ocx.KnobPicture);
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("KnobPicture",
                    AxHost.ActiveXInvokeKind.PropertySet);
                ocx.KnobPicture = (stdole.StdPicture)AxHost.GetIPictureFromPicture(value);
            }
        }

        /// <summary>
        /// Double forwarded unchanged. KnobInner and KnobOuter are not checked against each other
        /// here.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027119)]
        public virtual double KnobInner
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("KnobInner",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.KnobInner;
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("KnobInner",
                    AxHost.ActiveXInvokeKind.PropertySet);
                ocx.KnobInner = value;
            }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027118)]
        public virtual double KnobOuter
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("KnobOuter",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.KnobOuter;
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("KnobOuter",
                    AxHost.ActiveXInvokeKind.PropertySet);
                ocx.KnobOuter = value;
            }
        }

        /// <summary>
        /// Int forwarded unchanged, with no sign check.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027117)]
        public virtual int KnobWidth
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("KnobWidth",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.KnobWidth;
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("KnobWidth",
                    AxHost.ActiveXInvokeKind.PropertySet);
                ocx.KnobWidth = value;
            }
        }

        /// <summary>
        /// Max and Min are independent setters. Assigning Max below Min, or a Value outside them,
        /// is not rejected by this wrapper and goes straight to the control.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027116)]
        public virtual double Max
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("Max",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.Max;
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("Max",
                    AxHost.ActiveXInvokeKind.PropertySet);
                ocx.Max = value;
            }
        }

        /// <summary>
        /// Setting Min does not adjust Value here, so read Value back afterwards to see the
        /// control's current value.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027115)]
        public virtual double Min
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("Min",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.Min;
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("Min",
                    AxHost.ActiveXInvokeKind.PropertySet);
                ocx.Min = value;
            }
        }

        /// <summary>
        /// Double forwarded unchanged, with no clamping by the wrapper. For example, with Min 0 and
        /// Max 10, assigning 12.5 still sends 12.5 to the control.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027114)]
        [Bindable(BindableSupport.Default)]
        public virtual double Value
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("Value",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.Value;
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("Value",
                    AxHost.ActiveXInvokeKind.PropertySet);
                ocx.Value = value;
            }
        }

        /// <summary>
        /// This wrapper rounds nothing itself. SnapEnabled and SnapValue are simply forwarded as
        /// separate values.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027113)]
        public virtual bool SnapEnabled
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("SnapEnabled",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.SnapEnabled;
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("SnapEnabled",
                    AxHost.ActiveXInvokeKind.PropertySet);
                ocx.SnapEnabled = value;
            }
        }

        /// <summary>
        /// Int code forwarded as is, with no enum or validation here.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027112)]
        public virtual int Orientation
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("Orientation",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.Orientation;
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("Orientation",
                    AxHost.ActiveXInvokeKind.PropertySet);
                ocx.Orientation = value;
            }
        }

        /// <summary>
        /// Int code forwarded as is, set independently of Orientation.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027111)]
        public virtual int Direction
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("Direction",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.Direction;
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("Direction",
                    AxHost.ActiveXInvokeKind.PropertySet);
                ocx.Direction = value;
            }
        }

        /// <summary>
        /// Double forwarded unchanged. Zero or negative steps are not rejected by this wrapper.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027110)]
        public virtual double SnapValue
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("SnapValue",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.SnapValue;
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("SnapValue",
                    AxHost.ActiveXInvokeKind.PropertySet);
                ocx.SnapValue = value;
            }
        }

        /// <summary>
        /// Doubles forwarded unchanged. DigitalX and DigitalY are set separately, with no bounds
        /// check.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027109)]
        public virtual double DigitalX
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("DigitalX",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.DigitalX;
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("DigitalX",
                    AxHost.ActiveXInvokeKind.PropertySet);
                ocx.DigitalX = value;
            }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027108)]
        public virtual double DigitalY
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("DigitalY",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.DigitalY;
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("DigitalY",
                    AxHost.ActiveXInvokeKind.PropertySet);
                ocx.DigitalY = value;
            }
        }

        /// <summary>
        /// Font ids like this one are plain ints, not Font objects. Font further down is the only
        /// property here that converts a System.Drawing.Font.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027107)]
        public virtual int DigitalFontID
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("DigitalFontID",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.DigitalFontID;
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("DigitalFontID",
                    AxHost.ActiveXInvokeKind.PropertySet);
                ocx.DigitalFontID = value;
            }
        }

        /// <summary>
        /// OLE color conversion, as for CaptionColor and the other color properties.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027106)]
        [ComAliasName("System.UInt32")]
        public virtual Color DigitalColor
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("DigitalColor",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return AxHost.GetColorFromOleColor(ocx.DigitalColor);
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("DigitalColor",
                    AxHost.ActiveXInvokeKind.PropertySet);
                ocx.DigitalColor = AxHost.GetOleColorFromColor(value);
            }
        }

        /// <summary>
        /// Int style code forwarded without validation.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027105)]
        public virtual int DigitalStyle
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("DigitalStyle",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.DigitalStyle;
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("DigitalStyle",
                    AxHost.ActiveXInvokeKind.PropertySet);
                ocx.DigitalStyle = value;
            }
        }

        /// <summary>
        /// Int forwarded unchanged, with no check for negative counts here.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027104)]
        public virtual int DigitalDecimals
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("DigitalDecimals",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.DigitalDecimals;
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("DigitalDecimals",
                    AxHost.ActiveXInvokeKind.PropertySet);
                ocx.DigitalDecimals = value;
            }
        }

        /// <summary>
        /// Int code forwarded as is.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027103)]
        public virtual int MouseControl
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("MouseControl",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.MouseControl;
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("MouseControl",
                    AxHost.ActiveXInvokeKind.PropertySet);
                ocx.MouseControl = value;
            }
        }

        /// <summary>
        /// TicNum, TicID and the TicLine and TicNumber properties after them are each forwarded on
        /// their own. The wrapper does not select or index anything by TicID itself.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027102)]
        public virtual int TicNum
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("TicNum",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.TicNum;
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("TicNum",
                    AxHost.ActiveXInvokeKind.PropertySet);
                ocx.TicNum = value;
            }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027101)]
        public virtual int TicID
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("TicID",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.TicID;
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("TicID",
                    AxHost.ActiveXInvokeKind.PropertySet);
                ocx.TicID = value;
            }
        }

        /// <summary>
        /// OLE color conversion; alpha is dropped on write.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027100)]
        [ComAliasName("System.UInt32")]
        public virtual Color TicLineColor
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("TicLineColor",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return AxHost.GetColorFromOleColor(ocx.TicLineColor);
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("TicLineColor",
                    AxHost.ActiveXInvokeKind.PropertySet);
                ocx.TicLineColor = AxHost.GetOleColorFromColor(value);
            }
        }

        /// <summary>
        /// Int forwarded unchanged.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027099)]
        public virtual int TicLineNum
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("TicLineNum",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.TicLineNum;
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("TicLineNum",
                    AxHost.ActiveXInvokeKind.PropertySet);
                ocx.TicLineNum = value;
            }
        }

        /// <summary>
        /// Int forwarded unchanged, with no sign check.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027098)]
        public virtual int TicLineWidth
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("TicLineWidth",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.TicLineWidth;
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("TicLineWidth",
                    AxHost.ActiveXInvokeKind.PropertySet);
                ocx.TicLineWidth = value;
            }
        }

        /// <summary>
        /// Doubles forwarded unchanged. TicLineOuter and TicLineInner are not checked against each
        /// other.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027097)]
        public virtual double TicLineOuter
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("TicLineOuter",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.TicLineOuter;
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("TicLineOuter",
                    AxHost.ActiveXInvokeKind.PropertySet);
                ocx.TicLineOuter = value;
            }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027096)]
        public virtual double TicLineInner
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("TicLineInner",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.TicLineInner;
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("TicLineInner",
                    AxHost.ActiveXInvokeKind.PropertySet);
                ocx.TicLineInner = value;
            }
        }

        /// <summary>
        /// Int style code forwarded without validation.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027095)]
        public virtual int TicLineStyle
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("TicLineStyle",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.TicLineStyle;
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("TicLineStyle",
                    AxHost.ActiveXInvokeKind.PropertySet);
                ocx.TicLineStyle = value;
            }
        }

        /// <summary>
        /// OLE color conversion, independent of TicLineColor.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027094)]
        [ComAliasName("System.UInt32")]
        public virtual Color TicNumberColor
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("TicNumberColor",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return AxHost.GetColorFromOleColor(ocx.TicNumberColor);
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("TicNumberColor",
                    AxHost.ActiveXInvokeKind.PropertySet);
                ocx.TicNumberColor = AxHost.GetOleColorFromColor(value);
            }
        }

        /// <summary>
        /// Int font id, not a Font object.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027093)]
        public virtual int TicNumberFontID
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("TicNumberFontID",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.TicNumberFontID;
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("TicNumberFontID",
                    AxHost.ActiveXInvokeKind.PropertySet);
                ocx.TicNumberFontID = value;
            }
        }

        /// <summary>
        /// String forwarded as is. The wrapper parses nothing, so an empty or malformed format
        /// reaches the control unchanged.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027092)]
        public virtual string TicNumberFormat
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("TicNumberFormat",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.TicNumberFormat;
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("TicNumberFormat",
                    AxHost.ActiveXInvokeKind.PropertySet);
                ocx.TicNumberFormat = value;
            }
        }

        /// <summary>
        /// Bool forwarded unchanged.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027091)]
        public virtual bool TicNumerical
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("TicNumerical",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.TicNumerical;
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("TicNumerical",
                    AxHost.ActiveXInvokeKind.PropertySet);
                ocx.TicNumerical = value;
            }
        }

        /// <summary>
        /// Double forwarded unchanged.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027090)]
        public virtual double TicNumberPosition
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("TicNumberPosition",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.TicNumberPosition;
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("TicNumberPosition",
                    AxHost.ActiveXInvokeKind.PropertySet);
                ocx.TicNumberPosition = value;
            }
        }

        /// <summary>
        /// TicMaxNumber and TicMinNumber are independent setters, with no check that the maximum
        /// exceeds the minimum.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027089)]
        public virtual double TicMaxNumber
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("TicMaxNumber",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.TicMaxNumber;
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("TicMaxNumber",
                    AxHost.ActiveXInvokeKind.PropertySet);
                ocx.TicMaxNumber = value;
            }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027088)]
        public virtual double TicMinNumber
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("TicMinNumber",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.TicMinNumber;
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("TicMinNumber",
                    AxHost.ActiveXInvokeKind.PropertySet);
                ocx.TicMinNumber = value;
            }
        }

        /// <summary>
        /// TicEnd and TicStart are doubles set separately, with no ordering check.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027087)]
        public virtual double TicEnd
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("TicEnd",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.TicEnd;
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("TicEnd",
                    AxHost.ActiveXInvokeKind.PropertySet);
                ocx.TicEnd = value;
            }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027086)]
        public virtual double TicStart
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("TicStart",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.TicStart;
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("TicStart",
                    AxHost.ActiveXInvokeKind.PropertySet);
                ocx.TicStart = value;
            }
        }

        /// <summary>
        /// Int forwarded unchanged. CaptionNum and CaptionID are set independently, and the wrapper
        /// selects nothing by CaptionID.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027085)]
        public virtual int CaptionNum
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("CaptionNum",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.CaptionNum;
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("CaptionNum",
                    AxHost.ActiveXInvokeKind.PropertySet);
                ocx.CaptionNum = value;
            }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027084)]
        public virtual int CaptionID
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("CaptionID",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.CaptionID;
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("CaptionID",
                    AxHost.ActiveXInvokeKind.PropertySet);
                ocx.CaptionID = value;
            }
        }

        /// <summary>
        /// String forwarded as is, with no trimming or length check.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027083)]
        public virtual string CaptionText
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("CaptionText",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.CaptionText;
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("CaptionText",
                    AxHost.ActiveXInvokeKind.PropertySet);
                ocx.CaptionText = value;
            }
        }

        /// <summary>
        /// OLE color conversion; a translucent Color is sent as opaque.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027082)]
        [ComAliasName("System.UInt32")]
        public virtual Color CaptionColor
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("CaptionColor",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return AxHost.GetColorFromOleColor(ocx.CaptionColor);
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("CaptionColor",
                    AxHost.ActiveXInvokeKind.PropertySet);
                ocx.CaptionColor = AxHost.GetOleColorFromColor(value);
            }
        }

        /// <summary>
        /// Int font id, not a Font object.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027081)]
        public virtual int CaptionFontID
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("CaptionFontID",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.CaptionFontID;
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("CaptionFontID",
                    AxHost.ActiveXInvokeKind.PropertySet);
                ocx.CaptionFontID = value;
            }
        }

        /// <summary>
        /// CaptionX and CaptionY are doubles forwarded unchanged, with no bounds check.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027080)]
        public virtual double CaptionX
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("CaptionX",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.CaptionX;
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("CaptionX",
                    AxHost.ActiveXInvokeKind.PropertySet);
                ocx.CaptionX = value;
            }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027079)]
        public virtual double CaptionY
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("CaptionY",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.CaptionY;
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("CaptionY",
                    AxHost.ActiveXInvokeKind.PropertySet);
                ocx.CaptionY = value;
            }
        }

        /// <summary>
        /// Double forwarded unchanged with no normalization, so 370 is sent as 370, not 10.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027078)]
        public virtual double CaptionAngle
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("CaptionAngle",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.CaptionAngle;
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("CaptionAngle",
                    AxHost.ActiveXInvokeKind.PropertySet);
                ocx.CaptionAngle = value;
            }
        }

        /// <summary>
        /// FontNum and FontID are ints forwarded unchanged. They are separate from the Font
        /// property, which converts a System.Drawing.Font.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027077)]
        public virtual int FontNum
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("FontNum",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.FontNum;
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("FontNum",
                    AxHost.ActiveXInvokeKind.PropertySet);
                ocx.FontNum = value;
            }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027076)]
        public virtual int FontID
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("FontID",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.FontID;
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("FontID",
                    AxHost.ActiveXInvokeKind.PropertySet);
                ocx.FontID = value;
            }
        }


        /// <summary>
        /// Overrides Control.Font and, like Enabled, falls back to the base value instead of
        /// throwing when the control is absent or its properties are not yet valid. Reads convert
        /// the control's font object with GetFontFromIFont.
        /// </summary>
        [Browsable(true)]
        [DispId(-512)]
        [ComAliasName("stdole.StdFont")]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override Font Font
        {
            get
            {
                if ((ocx != null) && base.PropsValid())
                {
                    return AxHost.GetFontFromIFont(ocx.Font);
                }
                else
                {
                    return base.Font;
                }
            }
            set
            {
                // The base font is stored first, so the Control keeps it even when ocx is null.
                // The StdFont conversion is then done only for a live control.
                base.Font = value;

                if (null != ocx) ocx.Font = (stdole.StdFont)AxHost.GetIFontFromFont(value);
            }
        }

        /// <summary>
        /// Read-only, and Browsable(false) hides it from the property grid. The int comes from the
        /// control, not from Control.Handle.
        /// </summary>
        [Browsable(false)]
        [DispId(1745027075)]
        [ComAliasName("System.Int32")]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual int hWnd
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("hWnd",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.hWnd;
            }
        }

        /// <summary>
        /// Read-only int read from the control on each access. The wrapper neither creates nor
        /// releases anything with it.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027074)]
        public virtual int hDC
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("hDC",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.hDC;
            }
        }

        /// <summary>
        /// Read-only; it converts the control's picture object to an Image with
        /// GetPictureFromIPicture on every read.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027073)]
        [ComAliasName("stdole.StdPicture")]
        public virtual Image Image
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("Image",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return AxHost.GetPictureFromIPicture(ocx.Image);
            }
        }

        /// <summary>
        /// String forwarded in both directions as is.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027072)]
        public virtual string LibraryDescription
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("LibraryDescription",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.LibraryDescription;
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("LibraryDescription",
                    AxHost.ActiveXInvokeKind.PropertySet);
                ocx.LibraryDescription = value;
            }
        }

        #endregion
        #region Events

        /// <summary>
        /// The Synchronized accessors lock on this instance, so concurrent adds and removes cannot
        /// drop a handler from mouseUpHandler. The other events repeat this pattern.
        /// </summary>
        public event __Slider_MouseUpEventHandler MouseUpEvent
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add { mouseUpHandler += value; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove { mouseUpHandler -= value; }
        }

        public event __Slider_MouseMoveEventHandler MouseMoveEvent
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add { mouseMoveHandler += value; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove { mouseMoveHandler -= value; }
        }

        public event __Slider_MouseDownEventHandler MouseDownEvent
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add { mouseDownHandler += value; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove { mouseDownHandler -= value; }
        }

        /// <summary>
        /// Key events carry their own __Slider argument types, passed through by the Raise methods
        /// untouched.
        /// </summary>
        public event __Slider_KeyUpEventHandler KeyUpEvent
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add { keyUpHandler += value; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove { keyUpHandler -= value; }
        }

        public event __Slider_KeyPressEventHandler KeyPressEvent
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add { keyPressHandler += value; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove { keyPressHandler -= value; }
        }

        public event __Slider_KeyDownEventHandler KeyDownEvent
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add { keyDownHandler += value; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove { keyDownHandler -= value; }
        }

        /// <summary>
        /// Plain EventHandler, so handlers receive EventArgs with no slider data.
        /// </summary>
        public event System.EventHandler DblClick
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add { dblClickHandler += value; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove { dblClickHandler -= value; }
        }

        public event System.EventHandler ClickEvent
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add { clickHandler += value; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove { clickHandler -= value; }
        }

        /// <summary>
        /// Slide and Change are separate events with separate fields, so subscribing to one does
        /// not deliver the other.
        /// </summary>
        public event System.EventHandler Slide
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add { slideHandler += value; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove { slideHandler -= value; }
        }

        public event System.EventHandler Change
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add { changeHandler += value; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove { changeHandler -= value; }
        }

        /// <summary>
        /// ResizeEvent is the class's DefaultEvent, so a designer double-click on the control wires
        /// this one.
        /// </summary>
        public event System.EventHandler ResizeEvent
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add { resizeHandler += value; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove { resizeHandler -= value; }
        }

        #endregion
        #region Methods

        /// <summary>
        /// The Ctl prefix keeps this from hiding Control.Refresh. It calls the control's own
        /// Refresh and throws with MethodInvoke when the control is absent.
        /// </summary>
        public virtual void CtlRefresh()
        {
            if (null == ocx) throw new AxHost.InvalidActiveXStateException("CtlRefresh",
                ActiveXInvokeKind.MethodInvoke);
            ocx.Refresh();

        }

        /// <summary>
        /// Returns the int the control reports for the given description, unchanged. The wrapper
        /// does not interpret it.
        /// </summary>
        public virtual int LoadFromLibrary(string description)
        {
            if (null == ocx) throw new AxHost.InvalidActiveXStateException("LoadFromLibrary",
                ActiveXInvokeKind.MethodInvoke);
            return ocx.LoadFromLibrary(description);

        }

        /// <summary>
        /// Also registered as the about-box delegate in the constructor, so the host's about-box
        /// request ends up here.
        /// </summary>
        public virtual void ShowAbout()
        {
            if (null == ocx) throw new AxHost.InvalidActiveXStateException("ShowAbout",
                ActiveXInvokeKind.MethodInvoke);
            ocx.ShowAbout();

        }

        #endregion
        #region AxHost overrides

        /// <summary>
        /// This method is called during instance creation in order
        /// to hookup the event handlers defined by
        /// this class.
        /// </summary>
        protected override void CreateSink()
        {
            // The multicaster is created before the cookie because the cookie needs it as the
            // sink. If ocx is still null or the connection fails, the exception is swallowed and
            // no events reach the Raise methods.
            try
            {
                eventMulticaster = new AxSliderEventMulticaster(this);
                cookie = new AxHost.ConnectionPointCookie(ocx, eventMulticaster, typeof(
                    garteTia.__Slider));
            }
            catch (Exception)
            {
            }
        }

        /// <summary>
        /// This method is called during instance destruction to force an unhook
        /// of the previously hooked up event handlers.
        /// </summary>
        protected override void DetachSink()
        {
            // If CreateSink failed, cookie is null, and the resulting exception is swallowed too,
            // so teardown does not throw.
            try
            {
                cookie.Disconnect();
            }
            catch (Exception)
            {
            }
        }

        /// <summary>
        /// This method is called during instance creation in order
        /// to bring our object to a state where it can be displayed
        /// and used.
        /// </summary>
        protected override void AttachInterfaces()
        {
            // A failed GetOcx or cast leaves ocx null without any report. Later property reads
            // throw InvalidActiveXStateException, while Enabled and Font fall back to base values.
            try
            {
                ocx = (_Slider)GetOcx();
            }
            catch (Exception)
            {
            }
        }

        #endregion
        #region Event dispatch

        /// <summary>
        /// Invokes each subscriber in order with the sender and argument it was given. A handler
        /// that throws stops the remaining ones, and the exception propagates to the caller.
        /// </summary>
        internal void RaiseOnMouseUpEvent(object sender, __Slider_MouseUpEvent e)
        {
            if (null != mouseUpHandler)
            {
                mouseUpHandler(sender, e);
            }
        }

        internal void RaiseOnMouseMoveEvent(object sender, __Slider_MouseMoveEvent e)
        {
            if (null != mouseMoveHandler)
            {
                mouseMoveHandler(sender, e);
            }
        }

        internal void RaiseOnMouseDownEvent(object sender, __Slider_MouseDownEvent e)
        {
            if (null != mouseDownHandler)
            {
                mouseDownHandler(sender, e);
            }
        }

        internal void RaiseOnKeyUpEvent(object sender, __Slider_KeyUpEvent e)
        {
            if (null != keyUpHandler)
            {
                keyUpHandler(sender, e);
            }
        }

        internal void RaiseOnKeyPressEvent(object sender, __Slider_KeyPressEvent e)
        {
            if (null != keyPressHandler)
            {
                keyPressHandler(sender, e);
            }
        }

        internal void RaiseOnKeyDownEvent(object sender, __Slider_KeyDownEvent e)
        {
            if (null != keyDownHandler)
            {
                keyDownHandler(sender, e);
            }
        }

        /// <summary>
        /// Same pattern with plain EventArgs. Nothing happens when no handler is attached.
        /// </summary>
        internal void RaiseOnDblClick(object sender, EventArgs e)
        {
            if (null != dblClickHandler)
            {
                dblClickHandler(sender, e);
            }
        }

        internal void RaiseOnClickEvent(object sender, EventArgs e)
        {
            if (null != clickHandler)
            {
                clickHandler(sender, e);
            }
        }

        /// <summary>
        /// Delivers to Slide subscribers only, never to Change subscribers.
        /// </summary>
        internal void RaiseOnSlide(object sender, EventArgs e)
        {
            if (null != slideHandler)
            {
                slideHandler(sender, e);
            }
        }

        /// <summary>
        /// Delivers to Change subscribers only, never to Slide subscribers.
        /// </summary>
        internal void RaiseOnChange(object sender, EventArgs e)
        {
            if (null != changeHandler)
            {
                changeHandler(sender, e);
            }
        }

        /// <summary>
        /// Relays the control's resize notification. It is unrelated to Control.Resize, which this
        /// wrapper does not raise.
        /// </summary>
        internal void RaiseOnResizeEvent(object sender, EventArgs e)
        {
            if (null != resizeHandler)
            {
                resizeHandler(sender, e);
            }
        }

        #endregion
    }
}
