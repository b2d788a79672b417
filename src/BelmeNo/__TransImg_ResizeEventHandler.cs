/*
 * Delegate matching __TransImg.Resize, taking integer width and height.
 */
using System.Runtime.InteropServices;

namespace BelmeNo
{
	[ComVisible(false)]
	public delegate void __TransImg_ResizeEventHandler([In] int Width, [In] int Height);
}
