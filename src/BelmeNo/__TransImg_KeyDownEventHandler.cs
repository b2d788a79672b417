/*
 * Delegate matching __TransImg.KeyDown: a key code and a shift state.
 */
using System.Runtime.InteropServices;

namespace BelmeNo
{
	[ComVisible(false)]
	public delegate void __TransImg_KeyDownEventHandler([In] short KeyCode, [In] short Shift);
}
