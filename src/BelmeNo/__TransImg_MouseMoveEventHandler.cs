/*
 * Delegate matching __TransImg.MouseMove: button, shift and float position.
 */
using System.Runtime.InteropServices;

namespace BelmeNo
{
	[ComVisible(false)]
	public delegate void __TransImg_MouseMoveEventHandler([In] short Button, [In] short Shift, [In] float X, [In] float Y);
}
