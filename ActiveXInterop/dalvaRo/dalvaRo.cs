/*
 * Declares delegate types whose signatures match the events of a COM control, covering key, mouse,
 * resize and turn notifications. Each delegate is marked ComVisible(false), so it is kept out of
 * what is exposed to COM. Every parameter is passed by ref and marked both In and Out, so a value
 * a handler assigns is marshaled back to the caller when the call crosses a COM boundary.
 */
using System.Runtime.InteropServices;

namespace dalvaRo
{
    /// <summary>
    /// KeyCode and Shift arrive as 16-bit values and a handler may overwrite either one before
    /// returning.
    /// </summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void __Meter_KeyDownEventHandler([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref short KeyCode, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref short Shift);
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void __Meter_KeyPressEventHandler([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref short KeyAscii);
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void __Meter_KeyUpEventHandler([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref short KeyCode, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref short Shift);
    /// <summary>
    /// The mouse delegates share one shape: two 16-bit values for Button and Shift, then X and Y as
    /// single-precision floats.
    /// </summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void __Meter_MouseDownEventHandler([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref short Button, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref short Shift, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref float X, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref float Y);
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void __Meter_MouseMoveEventHandler([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref short Button, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref short Shift, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref float X, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref float Y);
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void __Meter_MouseUpEventHandler([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref short Button, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref short Shift, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref float X, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref float Y);
    /// <summary>
    /// Resize passes no arguments, so a handler must query any size it needs.
    /// </summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void __Meter_ResizeEventHandler();
    /// <summary>
    /// HandIndex is a 32-bit int, unlike the 16-bit values of the key and mouse delegates.
    /// </summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void __Meter_TurnEventHandler([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref int HandIndex);
}
