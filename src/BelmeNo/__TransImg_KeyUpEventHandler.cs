/*
 * Delegate matching __TransImg.KeyUp: a key code and a shift state.
 */
using System.Runtime.InteropServices;

namespace BelmeNo
{
	[ComVisible(false)]
	public delegate void __TransImg_KeyUpEventHandler([In] short KeyCode, [In] short Shift);
}
