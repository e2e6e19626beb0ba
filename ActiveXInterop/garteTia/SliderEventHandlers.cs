/*
 * Declares delegate types for slider mouse, resize and slide events, kept hidden from COM. Mouse
 * handlers take button, shift and X/Y by reference, so a handler can change the values the caller
 * sees.
 */
using System.Runtime.InteropServices;
using System.Windows.Forms;


namespace garteTia
{
	[ComVisible(false)]
	public delegate void __Slider_MouseDownEventHandler([In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float X, [In, Out] ref float Y);

	[ComVisible(false)]
	public delegate void __Slider_MouseMoveEventHandler([In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float X, [In, Out] ref float Y);

	[ComVisible(false)]
	public delegate void __Slider_MouseUpEventHandler([In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float X, [In, Out] ref float Y);

	[ComVisible(false)]
	public delegate void __Slider_ResizeEventHandler();

	[ComVisible(false)]
	public delegate void __Slider_SlideEventHandler();
}
