// Stand-in for System.Windows.Forms.AxHost, the ActiveX control host. There is no COM here and
// Mono's AxHost cannot make a window off Windows, so this host shows, filling itself, the
// stand-in control of this assembly whose [Guid] is the CLSID the wrapper names. Being in the
// global namespace, it is the AxHost that the aximp wrappers (AxSlider, AxMeter, AxRMChartX) see.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

public class AxHost : Control, ISupportInitialize
{
    private readonly object ocx;
    private bool attached;

    protected AxHost(string clsid)
    {
        Guid guid = new Guid(clsid);
        Type type = Array.Find(typeof(AxHost).Assembly.GetTypes(),
            t => t.IsClass && !t.IsImport && t.GUID == guid && typeof(Control).IsAssignableFrom(t));
        Control control = (Control)Activator.CreateInstance(type);
        control.Dock = DockStyle.Fill;
        Controls.Add(control);
        ocx = control;
    }

    [AttributeUsage(AttributeTargets.Class)]
    public sealed class ClsidAttribute : Attribute
    {
        public ClsidAttribute(string clsid)
        {
            Value = clsid;
        }

        public string Value { get; }
    }

    public enum ActiveXInvokeKind
    {
        MethodInvoke,
        PropertyGet,
        PropertySet
    }

    public class InvalidActiveXStateException : Exception
    {
        public InvalidActiveXStateException(string name, ActiveXInvokeKind kind)
            : base(kind + " of " + name + " before the control was created")
        {
        }
    }

    /// <summary>Holds the event sink of a control; the stand-in controls raise no events.</summary>
    public class ConnectionPointCookie
    {
        public ConnectionPointCookie(object source, object sink, Type eventInterface)
        {
        }

        public void Disconnect()
        {
        }
    }

    public delegate void AboutBoxDelegate();

    [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
    public System.Windows.Forms.AxHost.State OcxState { get; set; }

    public new bool RightToLeft
    {
        get { return base.RightToLeft == System.Windows.Forms.RightToLeft.Yes; }
        set { base.RightToLeft = value ? System.Windows.Forms.RightToLeft.Yes : System.Windows.Forms.RightToLeft.No; }
    }

    public new virtual bool Enabled
    {
        get { return base.Enabled; }
        set { base.Enabled = value; }
    }

    public void BeginInit()
    {
    }

    /// <summary>Joins the wrapper to its control, as the control's creation does on Windows.</summary>
    public void EndInit()
    {
        if (!attached)
        {
            attached = true;
            AttachInterfaces();
            CreateSink();
        }
    }

    protected bool PropsValid()
    {
        return attached;
    }

    protected object GetOcx()
    {
        return ocx;
    }

    protected void SetAboutBoxDelegate(AboutBoxDelegate d)
    {
    }

    protected virtual void AttachInterfaces()
    {
    }

    protected virtual void CreateSink()
    {
    }

    protected virtual void DetachSink()
    {
    }

    protected override void Dispose(bool disposing)
    {
        if (disposing && attached)
        {
            DetachSink();
        }
        base.Dispose(disposing);
    }

    protected static Color GetColorFromOleColor(uint color)
    {
        return ColorTranslator.FromOle((int)color);
    }

    protected static uint GetOleColorFromColor(Color color)
    {
        return (uint)ColorTranslator.ToOle(color);
    }

    protected static Image GetPictureFromIPicture(object picture)
    {
        throw new NotSupportedException("COM pictures do not exist here");
    }

    protected static object GetIPictureFromPicture(Image image)
    {
        throw new NotSupportedException("COM pictures do not exist here");
    }

    protected static Font GetFontFromIFont(object font)
    {
        throw new NotSupportedException("COM fonts do not exist here");
    }

    protected static object GetIFontFromFont(Font font)
    {
        throw new NotSupportedException("COM fonts do not exist here");
    }
}
