/*
 * Delegate matching __TransImg.Click; ComVisible(false) keeps it out of COM.
 */
using System.Runtime.InteropServices;

namespace BelmeNo
{
	[ComVisible(false)]
	public delegate void __TransImg_ClickEventHandler();
}
