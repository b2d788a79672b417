/*
 * Declares a dispatch-only COM interface whose ten methods carry mouse, click, resize and key
 * notifications. Because it is IDispatch-only, calls go through Invoke and are matched by DispIds
 * 1 to 10. Those numbers, not the declaration order, must agree with the COM side. PreserveSig on
 * every method means no HRESULT is turned into an exception. Each method's signature matches one
 * of the __TransImg_*EventHandler delegates.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace BelmeNo
{
	[ComImport]
	[Guid("0BBE8DBB-A4E1-11D2-8C74-880DF061F87B")]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
	public interface __TransImg
	{
		/// <summary>
		/// Mouse methods pass the button and shift state as short and the position as float.
		/// </summary>
		[DispId(1)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void MouseDown([In] short Button, [In] short Shift, [In] float X, [In] float Y);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(2)]
		void MouseMove([In] short Button, [In] short Shift, [In] float X, [In] float Y);

		[DispId(3)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void MouseUp([In] short Button, [In] short Shift, [In] float X, [In] float Y);

		[DispId(4)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void Click();

		[DispId(5)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void DblClick();

		[DispId(6)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void RightClick();

		/// <summary>
		/// Width and Height are ints, unlike the float mouse coordinates.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(7)]
		void Resize([In] int Width, [In] int Height);

		[DispId(8)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void KeyUp([In] short KeyCode, [In] short Shift);

		[DispId(9)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void KeyDown([In] short KeyCode, [In] short Shift);

		/// <summary>
		/// Takes a single character code, whereas KeyDown and KeyUp pass a key code plus shift
		/// state.
		/// </summary>
		[DispId(10)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void KeyPress([In] short keyAscii);
	}
}
