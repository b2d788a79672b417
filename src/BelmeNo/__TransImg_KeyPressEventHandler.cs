/*
 * Delegate matching __TransImg.KeyPress, taking one short character code.
 */
using System.Runtime.InteropServices;

namespace BelmeNo
{
	[ComVisible(false)]
	public delegate void __TransImg_KeyPressEventHandler([In] short keyAscii);
}
