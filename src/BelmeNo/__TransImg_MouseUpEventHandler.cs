/*
 * Delegate matching __TransImg.MouseUp: button, shift and float position.
 */
using System.Runtime.InteropServices;

namespace BelmeNo
{
	[ComVisible(false)]
	public delegate void __TransImg_MouseUpEventHandler([In] short Button, [In] short Shift, [In] float X, [In] float Y);
}
