/*
 * Hosts an ActiveX meter control inside Windows Forms through AxHost, forwarding a few numeric
 * properties and relaying the control's COM events to .NET subscribers. AttachInterfaces stores
 * the typed control in ocx. CreateSink then builds an event multicaster around this instance and
 * connects it to the control's __Meter event interface through a connection point cookie, which
 * needs ocx to be set already. The public events only add or remove delegates in private fields
 * while locking on the instance, and the internal Raise methods invoke those fields when they are
 * non-null. DetachSink disconnects the cookie on teardown.
 */
using System;
using System.Windows.Forms;
using System.ComponentModel;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using dalvaRo;

namespace AxdalvaRo
{

    [DefaultEvent("ResizeEvent")]
    [DesignTimeVisible(true)]
    [AxHost.Clsid("{6adfd246-1aaa-11d4-a9ac-b761e1ffb47a}")]
    public class AxMeter : AxHost
    {

        /// <summary>
        /// Null until AttachInterfaces succeeds. Each property checks it and throws
        /// InvalidActiveXStateException rather than a null reference error.
        /// </summary>
        private _Meter ocx;


        /// <summary>
        /// Sink object created in CreateSink with a reference back to this control. It is handed to
        /// the connection point cookie and kept referenced by this field.
        /// </summary>
        private AxMeterEventMulticaster eventMulticaster;

        /// <summary>
        /// Holds the connection made in CreateSink, and DetachSink disconnects through it. It stays
        /// null if CreateSink never ran or threw before the assignment.
        /// </summary>
        private AxHost.ConnectionPointCookie cookie;

        #region Delegates

        /// <summary>
        /// One private delegate field per exposed event. Each stays null until a handler is added
        /// and goes back to null when the last one is removed, which is the state the Raise methods
        /// test.
        /// </summary>
        private __Meter_MouseUpEventHandler mouseUpHandler;
        private __Meter_MouseMoveEventHandler mouseMoveHandler;
        private __Meter_MouseDownEventHandler mouseDownHandler;
        private __Meter_KeyUpEventHandler keyUpHandler;
        private __Meter_KeyPressEventHandler keyPressHandler;
        private __Meter_KeyDownEventHandler keyDownHandler;
        private System.EventHandler dblClickHandler;
        private System.EventHandler clickHandler;
        private __Meter_ChangeEventHandler changeHandler;
        private __Meter_TurnEventHandler turnHandler;
        private System.EventHandler resizeHandler;

        #endregion
        /// <summary>
        /// Passes the class id from the Clsid attribute, without braces, so AxHost creates that COM
        /// control.
        /// </summary>
        public AxMeter()
            : base("6adfd246-1aaa-11d4-a9ac-b761e1ffb47a")
        {
        }
        #region Properties

        /// <summary>
        /// HandValue, like the other doubles here, goes to the control unchanged. This wrapper does
        /// not clamp it to TicMinNumber..TicMaxNumber or to PanelMin..PanelMax.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027116)]
        public virtual double HandValue
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("HandValue",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.HandValue;
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("HandValue",
                    AxHost.ActiveXInvokeKind.PropertySet);
                ocx.HandValue = value;
            }
        }

        /// <summary>
        /// TicMaxNumber and TicMinNumber are set independently, so a maximum below the current
        /// minimum is not rejected by this wrapper.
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
        /// PanelMax and PanelMin are separate from the tic limits, and neither setter reads or
        /// adjusts any other property.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027127)]
        public virtual double PanelMax
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("PanelMax",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.PanelMax;
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("PanelMax",
                    AxHost.ActiveXInvokeKind.PropertySet);
                ocx.PanelMax = value;
            }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1745027126)]
        public virtual double PanelMin
        {
            get
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("PanelMin",
                    AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.PanelMin;
            }
            set
            {
                if (null == ocx) throw new AxHost.InvalidActiveXStateException("PanelMin",
                    AxHost.ActiveXInvokeKind.PropertySet);
                ocx.PanelMin = value;
            }
        }

        #endregion
        #region Events

        /// <summary>
        /// The Synchronized accessors lock on this instance, so adding and removing handlers from
        /// different threads cannot lose an update to mouseUpHandler. Every event below uses the
        /// same pattern.
        /// </summary>
        public event __Meter_MouseUpEventHandler MouseUpEvent
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add { mouseUpHandler += value; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove { mouseUpHandler -= value; }
        }

        public event __Meter_MouseMoveEventHandler MouseMoveEvent
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add { mouseMoveHandler += value; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove { mouseMoveHandler -= value; }
        }

        public event __Meter_MouseDownEventHandler MouseDownEvent
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add { mouseDownHandler += value; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove { mouseDownHandler -= value; }
        }

        public event __Meter_KeyUpEventHandler KeyUpEvent
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add { keyUpHandler += value; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove { keyUpHandler -= value; }
        }

        public event __Meter_KeyPressEventHandler KeyPressEvent
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add { keyPressHandler += value; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove { keyPressHandler -= value; }
        }

        public event __Meter_KeyDownEventHandler KeyDownEvent
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add { keyDownHandler += value; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove { keyDownHandler -= value; }
        }

        /// <summary>
        /// Uses plain EventHandler, so subscribers receive EventArgs with no meter-specific data,
        /// unlike the mouse and key events.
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
        /// Change and Turn carry their own argument types, which the Raise methods pass through
        /// untouched.
        /// </summary>
        public event __Meter_ChangeEventHandler Change
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add { changeHandler += value; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove { changeHandler -= value; }
        }

        public event __Meter_TurnEventHandler Turn
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add { turnHandler += value; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove { turnHandler -= value; }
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
        #region AxHost overrides

        /// <summary>
        /// This method is called during instance creation in order
        /// to hookup the event handlers defined by
        /// this class.
        /// </summary>
        protected override void CreateSink()
        {
            // The multicaster is created first because the cookie needs it as the sink. If ocx is
            // null or the connection fails, the exception is swallowed and no control events reach
            // the Raise methods.
            try
            {
                eventMulticaster = new AxMeterEventMulticaster(this);
                cookie = new AxHost.ConnectionPointCookie(ocx, eventMulticaster, typeof(
                    dalvaRo.__Meter));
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
            // If CreateSink failed, cookie is null, and the resulting exception is swallowed here
            // too, so teardown does not throw.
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
            try
            {
                // A failed cast or GetOcx error leaves ocx null without any report, and this first
                // shows up as InvalidActiveXStateException on the first property access.
                ocx = (_Meter)GetOcx();
            }
            catch (Exception)
            {
            }
        }

        #endregion
        #region Event dispatch

        /// <summary>
        /// Invokes each subscriber in order with the sender and argument it was given. A handler
        /// that throws stops the remaining ones, and the exception propagates to whoever called
        /// this method.
        /// </summary>
        internal void RaiseOnMouseUpEvent(object sender, __Meter_MouseUpEvent e)
        {
            if (null != mouseUpHandler)
            {
                mouseUpHandler(sender, e);
            }
        }

        internal void RaiseOnMouseMoveEvent(object sender, __Meter_MouseMoveEvent e)
        {
            if (null != mouseMoveHandler)
            {
                mouseMoveHandler(sender, e);
            }
        }

        internal void RaiseOnMouseDownEvent(object sender, __Meter_MouseDownEvent e)
        {
            if (null != mouseDownHandler)
            {
                mouseDownHandler(sender, e);
            }
        }

        internal void RaiseOnKeyUpEvent(object sender, __Meter_KeyUpEvent e)
        {
            if (null != keyUpHandler)
            {
                keyUpHandler(sender, e);
            }
        }

        internal void RaiseOnKeyPressEvent(object sender, __Meter_KeyPressEvent e)
        {
            if (null != keyPressHandler)
            {
                keyPressHandler(sender, e);
            }
        }

        internal void RaiseOnKeyDownEvent(object sender, __Meter_KeyDownEvent e)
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

        internal void RaiseOnChange(object sender, __Meter_ChangeEvent e)
        {
            if (null != changeHandler)
            {
                changeHandler(sender, e);
            }
        }

        internal void RaiseOnTurn(object sender, __Meter_TurnEvent e)
        {
            if (null != turnHandler)
            {
                turnHandler(sender, e);
            }
        }

        /// <summary>
        /// Relays resize notifications. It is unrelated to Control.Resize, which this wrapper does
        /// not raise.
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
