/*
 * Carries Slider mouse, key and state notifications from the __Slider callbacks to the events of
 * one AxSlider. AxSliderEventMulticaster receives each callback, packs its arguments into one of
 * the data classes above it, and calls the matching Raise method on the AxSlider given to its
 * constructor. For mouse and key callbacks, the data object's fields are copied back into the ref
 * parameters after raising, so a handler that changes them alters what the caller receives. Click,
 * DblClick, Slide, Change and Resize carry no data and pass a new EventArgs. The delegates at the
 * end give the handler signatures for the six data classes.
 */
namespace AxgarteTia {
    using System;
    
    
    /// <summary>
    ///EventArgs containing MouseUp data
    ///</summary>
    public class __Slider_MouseUpEvent {
        
        /// <summary>
        /// These public writable fields are read back by AxSliderEventMulticaster.MouseUp after the
        /// event is raised, so a value assigned by a handler replaces the caller's argument.
        /// </summary>
        public short button;
        
        public short shift;
        
        public float x;
        
        public float y;
        
        public __Slider_MouseUpEvent(short button, short shift, float x, float y) {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }
    
    /// <summary>
    ///EventArgs containing MouseMove data
    ///</summary>
    public class __Slider_MouseMoveEvent {
        
        public short button;
        
        public short shift;
        
        public float x;
        
        public float y;
        
        public __Slider_MouseMoveEvent(short button, short shift, float x, float y) {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }
    
    /// <summary>
    ///EventArgs containing MouseDown data
    ///</summary>
    public class __Slider_MouseDownEvent {
        
        public short button;
        
        public short shift;
        
        public float x;
        
        public float y;
        
        public __Slider_MouseDownEvent(short button, short shift, float x, float y) {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }
    
    /// <summary>
    ///EventArgs containing KeyUp data
    ///</summary>
    public class __Slider_KeyUpEvent {
        
        /// <summary>
        /// Read back by AxSliderEventMulticaster.KeyUp after raising, so a handler may change the
        /// key code or shift state the caller ends up with.
        /// </summary>
        public short keyCode;
        
        public short shift;
        
        public __Slider_KeyUpEvent(short keyCode, short shift) {
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }
    
    /// <summary>
    ///EventArgs containing KeyPress data
    ///</summary>
    public class __Slider_KeyPressEvent {
        
        /// <summary>
        /// The only field; KeyPress copies it back into its ref argument, so a handler that assigns
        /// it changes the character the caller receives.
        /// </summary>
        public short keyAscii;
        
        public __Slider_KeyPressEvent(short keyAscii) {
            this.keyAscii = keyAscii;
        }
    }
    
    /// <summary>
    ///EventArgs containing KeyDown data
    ///</summary>
    public class __Slider_KeyDownEvent {
        
        public short keyCode;
        
        public short shift;
        
        public __Slider_KeyDownEvent(short keyCode, short shift) {
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }
}
namespace AxgarteTia {


    /// <summary>
    /// Forwards each __Slider callback to the AxSlider passed in, always using that AxSlider as the
    /// sender.
    /// </summary>
    public class AxSliderEventMulticaster : garteTia.__Slider {
        /// <summary>
        /// Set once in the constructor and used by every callback; if it is null, each callback
        /// throws NullReferenceException when it calls a Raise method.
        /// </summary>
        AxSlider parent;
        
        public AxSliderEventMulticaster(AxSlider parent) {
            this.parent = parent;
        }
        
        /// <summary>
        /// The ref parameters are snapshotted into e, handlers run, then e is written back; for
        /// example, if a handler sets e.x from 10 to 0, x is 0 for the caller after return.
        /// </summary>
        public virtual void MouseUp(ref short button, ref short shift, ref float x, ref float y) {
            __Slider_MouseUpEvent e = new __Slider_MouseUpEvent(button, shift, x, y);
            this.parent.RaiseOnMouseUpEvent(this.parent, e);
            // The write-back must come after the Raise call, since only then do the fields hold
            // the values left by handlers; with no handler changes, each argument is written back
            // unchanged.
            button = e.button;
            shift = e.shift;
            x = e.x;
            y = e.y;
        }
        
        public virtual void MouseMove(ref short button, ref short shift, ref float x, ref float y) {
            __Slider_MouseMoveEvent e = new __Slider_MouseMoveEvent(button, shift, x, y);
            this.parent.RaiseOnMouseMoveEvent(this.parent, e);
            button = e.button;
            shift = e.shift;
            x = e.x;
            y = e.y;
        }
        
        public virtual void MouseDown(ref short button, ref short shift, ref float x, ref float y) {
            __Slider_MouseDownEvent e = new __Slider_MouseDownEvent(button, shift, x, y);
            this.parent.RaiseOnMouseDownEvent(this.parent, e);
            button = e.button;
            shift = e.shift;
            x = e.x;
            y = e.y;
        }
        
        public virtual void KeyUp(ref short keyCode, ref short shift) {
            __Slider_KeyUpEvent e = new __Slider_KeyUpEvent(keyCode, shift);
            this.parent.RaiseOnKeyUpEvent(this.parent, e);
            keyCode = e.keyCode;
            shift = e.shift;
        }
        
        /// <summary>
        /// Same snapshot, raise and write-back pattern as the mouse callbacks, applied to a single
        /// key value.
        /// </summary>
        public virtual void KeyPress(ref short keyAscii) {
            __Slider_KeyPressEvent e = new __Slider_KeyPressEvent(keyAscii);
            this.parent.RaiseOnKeyPressEvent(this.parent, e);
            keyAscii = e.keyAscii;
        }
        
        public virtual void KeyDown(ref short keyCode, ref short shift) {
            __Slider_KeyDownEvent e = new __Slider_KeyDownEvent(keyCode, shift);
            this.parent.RaiseOnKeyDownEvent(this.parent, e);
            keyCode = e.keyCode;
            shift = e.shift;
        }
        
        /// <summary>
        /// No arguments to carry, so each call raises with a new EventArgs and nothing is written
        /// back.
        /// </summary>
        public virtual void DblClick() {
            System.EventArgs e = new System.EventArgs();
            this.parent.RaiseOnDblClick(this.parent, e);
        }
        
        public virtual void Click() {
            System.EventArgs e = new System.EventArgs();
            this.parent.RaiseOnClickEvent(this.parent, e);
        }
        
        public virtual void Slide() {
            System.EventArgs e = new System.EventArgs();
            this.parent.RaiseOnSlide(this.parent, e);
        }
        
        public virtual void Change() {
            System.EventArgs e = new System.EventArgs();
            this.parent.RaiseOnChange(this.parent, e);
        }
        
        public virtual void Resize() {
            System.EventArgs e = new System.EventArgs();
            this.parent.RaiseOnResizeEvent(this.parent, e);
        }
    }

    
    /// <summary>
    /// Handler signatures for the data-carrying events; the sender is the AxSlider, and e is the
    /// object whose fields are copied back to the caller.
    /// </summary>
    public delegate void __Slider_KeyDownEventHandler(object sender, __Slider_KeyDownEvent e);
    
    public delegate void __Slider_KeyPressEventHandler(object sender, __Slider_KeyPressEvent e);
    
    public delegate void __Slider_KeyUpEventHandler(object sender, __Slider_KeyUpEvent e);
    
    public delegate void __Slider_MouseDownEventHandler(object sender, __Slider_MouseDownEvent e);
    
    public delegate void __Slider_MouseMoveEventHandler(object sender, __Slider_MouseMoveEvent e);
    
    public delegate void __Slider_MouseUpEventHandler(object sender, __Slider_MouseUpEvent e);
}
