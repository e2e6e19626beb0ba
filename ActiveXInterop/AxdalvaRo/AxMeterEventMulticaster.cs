/*
 * Relays mouse, key, click, hand and resize callbacks from the meter control to the AxMeter
 * wrapper that owns it. Each method packs its arguments into an event object and asks the parent
 * to raise the matching event. Methods with ref parameters then copy the object's fields back, so
 * values changed by handlers reach the caller.
 */
namespace AxdalvaRo
{
    using System;

    using Microsoft.Win32;
    
    public class AxMeterEventMulticaster : dalvaRo.__Meter {

        /// <summary>
        /// Set once in the constructor and used by every callback to raise its event, so a null
        /// owner makes each callback throw NullReferenceException.
        /// </summary>
        private AxMeter parent;

        public AxMeterEventMulticaster(AxMeter parent) {
            this.parent = parent;
        }


        public virtual void MouseUp(ref short button, ref short shift, ref float x, ref float y) {
            __Meter_MouseUpEvent e = new __Meter_MouseUpEvent(button, shift, x, y);
            parent.RaiseOnMouseUpEvent(parent, e);
            // The fields are copied back only after the raise returns, so a handler can alter
            // them: a handler that sets e.x to 0 makes the caller's x become 0.
            button = e.button;
            shift = e.shift;
            x = e.x;
            y = e.y;
        }

        public virtual void MouseMove(ref short button, ref short shift, ref float x, ref float y) {
            __Meter_MouseMoveEvent e = new __Meter_MouseMoveEvent(button, shift, x, y);
            parent.RaiseOnMouseMoveEvent(parent, e);
            button = e.button;
            shift = e.shift;
            x = e.x;
            y = e.y;
        }

        public virtual void MouseDown(ref short button, ref short shift, ref float x, ref float y) {
            __Meter_MouseDownEvent e = new __Meter_MouseDownEvent(button, shift, x, y);
            parent.RaiseOnMouseDownEvent(parent, e);
            button = e.button;
            shift = e.shift;
            x = e.x;
            y = e.y;
        }

        public virtual void KeyUp(ref short keyCode, ref short shift) {
            __Meter_KeyUpEvent e = new __Meter_KeyUpEvent(keyCode, shift);
            parent.RaiseOnKeyUpEvent(parent, e);
            keyCode = e.keyCode;
            shift = e.shift;
        }

        public virtual void KeyPress(ref short keyAscii) {
            __Meter_KeyPressEvent e = new __Meter_KeyPressEvent(keyAscii);
            parent.RaiseOnKeyPressEvent(parent, e);
            keyAscii = e.keyAscii;
        }

        public virtual void KeyDown(ref short keyCode, ref short shift) {
            __Meter_KeyDownEvent e = new __Meter_KeyDownEvent(keyCode, shift);
            parent.RaiseOnKeyDownEvent(parent, e);
            keyCode = e.keyCode;
            shift = e.shift;
        }

        /// <summary>
        /// With no arguments to pass, an empty EventArgs is raised and nothing is copied back.
        /// </summary>
        public virtual void DblClick() {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnDblClick(parent, e);
        }

        public virtual void Click() {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnClickEvent(parent, e);
        }

        public virtual void Change(ref int handIndex) {
            __Meter_ChangeEvent e = new __Meter_ChangeEvent(handIndex);
            parent.RaiseOnChange(parent, e);
            // Any hand index a handler changed is written back to the caller; Turn below follows
            // the same pattern.
            handIndex = e.handIndex;
        }

        public virtual void Turn(ref int handIndex) {
            __Meter_TurnEvent e = new __Meter_TurnEvent(handIndex);
            parent.RaiseOnTurn(parent, e);
            handIndex = e.handIndex;
        }

        public virtual void Resize() {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnResizeEvent(parent, e);
        }
    }
}
