/*
 * Wraps an ActiveX chart control as a Windows Forms control by deriving from AxHost, which creates
 * the COM object from the class id passed to the base constructor. Once AxHost calls
 * AttachInterfaces, the typed ocx reference is set, and each property and method forwards straight
 * to it. Until then, or if the cast fails, each member throws InvalidActiveXStateException naming
 * itself and whether it was a read, a write or a method call. The class overrides no sink methods,
 * so it relays no control events.
 */
using System;
using System.Windows.Forms;
using System.ComponentModel;
using System.Runtime.InteropServices;
using RMChart;

namespace AxRMChart
{

    [DesignTimeVisible(true)]
    [AxHost.Clsid("{93ced7ee-3db0-4818-9e22-3a2c4e48b0f3}")]
    public class AxRMChartX : AxHost
    {

        /// <summary>
        /// Typed reference to the live COM object. It stays null until AttachInterfaces succeeds,
        /// and every member below tests it before forwarding.
        /// </summary>
        private _RMChartX ocx;

        /// <summary>
        /// Passes the same class id as the Clsid attribute, without braces, so AxHost can create
        /// that COM control.
        /// </summary>
        public AxRMChartX()
            : base("93ced7ee-3db0-4818-9e22-3a2c4e48b0f3")
        {
        }
        #region Properties

        /// <summary>
        /// Hidden keeps the designer from writing RMCWidth into generated initialization code. The
        /// int goes to the control unchanged, and RMCHeight below works the same way.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027088)]
        public virtual int RMCWidth
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("RMCWidth",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.RMCWidth;
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("RMCWidth",
                    AxHost.ActiveXInvokeKind.PropertySet);
                ocx.RMCWidth = value;
            }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027089)]
        public virtual int RMCHeight
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("RMCHeight",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.RMCHeight;
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("RMCHeight",
                    AxHost.ActiveXInvokeKind.PropertySet);
                ocx.RMCHeight = value;
            }
        }

        #endregion
        #region Methods

        /// <summary>
        /// Exposed as a method that takes an index, but it reads the control's indexed RMCRegion
        /// accessor, so a missing control is reported as a PropertyGet rather than a MethodInvoke.
        /// </summary>
        public virtual _clRegion get_RMCRegion(int nIndex)
        {
            if (null == ocx) throw new AxHost.InvalidActiveXStateException("RMCRegion",
                AxHost.ActiveXInvokeKind.PropertyGet);
            return ocx.get_RMCRegion(nIndex);
        }

        public virtual void Reset()
        {
            if (null == ocx) throw new AxHost.InvalidActiveXStateException("Reset",
                AxHost.ActiveXInvokeKind.MethodInvoke);
            ocx.Reset();
        }

        public virtual void AddRegion()
        {
            if (null == ocx) throw new AxHost.InvalidActiveXStateException("AddRegion",
                AxHost.ActiveXInvokeKind.MethodInvoke);
            ocx.AddRegion();
        }

        /// <summary>
        /// The bool is forwarded as is; this wrapper adds no redraw logic of its own.
        /// </summary>
        public virtual void Draw(bool nFullDraw)
        {
            if (null == ocx) throw new AxHost.InvalidActiveXStateException("Draw",
                AxHost.ActiveXInvokeKind.MethodInvoke);
            ocx.Draw(nFullDraw);
        }

        public virtual void Draw2File(string sFileName)
        {
            if (null == ocx) throw new AxHost.InvalidActiveXStateException("Draw2File",
                AxHost.ActiveXInvokeKind.MethodInvoke);
            ocx.Draw2File(sFileName);
        }

        public virtual void Draw2Printer()
        {
            if (null == ocx) throw new AxHost.InvalidActiveXStateException("Draw2Printer",
                AxHost.ActiveXInvokeKind.MethodInvoke);
            ocx.Draw2Printer();
        }

        #endregion
        #region AxHost overrides

        /// <summary>
        /// This method is called during instance creation in order
        /// to bring our object to a state where it can be displayed
        /// and used.
        /// </summary>
        protected override void AttachInterfaces()
        {
            // If GetOcx throws, or returns an object that is not a _RMChartX, the exception is
            // swallowed and ocx stays null. Later calls then fail with
            // InvalidActiveXStateException instead of failing during creation.
            try
            {
                ocx = (_RMChartX)GetOcx();
            }
            catch (Exception)
            {
            }
        }

        #endregion
    }
}
