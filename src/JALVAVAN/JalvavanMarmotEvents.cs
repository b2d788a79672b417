/*
 * Declares the COM event contract of the marmot device. Besides detach and error notices, it has
 * three pointer events, each reporting a Button value and X, Y coordinates as 32-bit integers. The
 * IDispatch source interface defines what the device sends. The hidden _Event interface and its
 * ComVisible(false) delegates are the managed side a .NET handler attaches to. Each of those
 * events shares its name and argument list with a source method.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;

#pragma warning disable 1591

namespace JALVAVAN
{
	/// <summary>
	/// Dispatch-only source interface of the marmot; events arrive by DispId, so keep 1 to 5
	/// unchanged.
	/// </summary>
	[Guid("50484944-4745-5453-2000-000000000009")]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[ComImport()]
    public interface _IJalvavanMarmotEvents
    {
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(1)]
		void OnDetach();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(2)]
		void OnError([In][MarshalAs(UnmanagedType.BStr)] string Description, [In] int SCODE);

		/// <summary>
		/// OnButtonDown, OnButtonUp and OnMove take the same three ints in the same order, Button
		/// then X then Y, so one handler shape fits all three.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(3)]
		void OnButtonDown([In] int Button, [In] int X, [In] int Y);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(4)]
		void OnButtonUp([In] int Button, [In] int X, [In] int Y);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(5)]
		void OnMove([In] int Button, [In] int X, [In] int Y);
    }

	/// <summary>
	/// Event view of _IJalvavanMarmotEvents for .NET clients (WithEvents, +=).
	/// </summary>
	[TypeLibType(TypeLibTypeFlags.FHidden)]
	[ComVisible(false)]
    public interface _IJalvavanMarmotEvents_Event
    {
		/// <summary>
		/// Each event's delegate type fixes the handler signature; changing a delegate without its
		/// source method breaks the match between the values sent and the values a handler expects.
		/// </summary>
		event _IJalvavanMarmotEvents_OnDetachEventHandler OnDetach;
		event _IJalvavanMarmotEvents_OnErrorEventHandler OnError;
		event _IJalvavanMarmotEvents_OnButtonDownEventHandler OnButtonDown;
		event _IJalvavanMarmotEvents_OnButtonUpEventHandler OnButtonUp;
		event _IJalvavanMarmotEvents_OnMoveEventHandler OnMove;
    }

	[ComVisible(false)]
	public delegate void _IJalvavanMarmotEvents_OnButtonDownEventHandler([In] int Button, [In] int X, [In] int Y);
	[ComVisible(false)]
	public delegate void _IJalvavanMarmotEvents_OnButtonUpEventHandler([In] int Button, [In] int X, [In] int Y);
	[ComVisible(false)]
	public delegate void _IJalvavanMarmotEvents_OnDetachEventHandler();
	[ComVisible(false)]
	public delegate void _IJalvavanMarmotEvents_OnErrorEventHandler([In][MarshalAs(UnmanagedType.BStr)] string Description, [In] int SCODE);
	[ComVisible(false)]
	public delegate void _IJalvavanMarmotEvents_OnMoveEventHandler([In] int Button, [In] int X, [In] int Y);
}
