/*
 * Declares the dispatch interface through which the accelerometer library raises detach, error and
 * acceleration-change events, one delegate type per event, and a hidden event interface whose
 * three events use those delegates. A handler's parameters mirror the dispatch method of the same
 * name, so Index, Acceleration, Description and SCODE reach .NET code in the order the library
 * sends them.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;

#pragma warning disable 1591

namespace JALVAVAN
{
	/// <summary>
	/// This is a dispatch-only source interface (InterfaceIsIDispatch), so events arrive by DispId; the
	/// ids below must match the library.
	/// </summary>
	[Guid("50484944-4745-5453-2000-000000000011")]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[ComImport()]
    public interface _IJalvavanAccelerometerEvents
    {
		/// <summary>
		/// These methods have no managed body: InternalCall with the Runtime code type leaves each
		/// call to COM interop, and PreserveSig keeps the signature as written.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(1)]
		void OnDetach();

		/// <summary>
		/// SCODE comes through as a plain int rather than being turned into an exception, so the
		/// handler decides what to do with it.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(2)]
		void OnError([In][MarshalAs(UnmanagedType.BStr)] string Description, [In] int SCODE);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(3)]
		void OnAccelerationChange([In] int Index, [In] double Acceleration);
    }

	[ComVisible(false)]
	public delegate void _IJalvavanAccelerometerEvents_OnAccelerationChangeEventHandler([In] int Index, [In] double Acceleration);

	[ComVisible(false)]
	public delegate void _IJalvavanAccelerometerEvents_OnDetachEventHandler();

	[ComVisible(false)]
	public delegate void _IJalvavanAccelerometerEvents_OnErrorEventHandler([In][MarshalAs(UnmanagedType.BStr)] string Description, [In] int SCODE);

	/// <summary>
	/// Event view of _IJalvavanAccelerometerEvents for .NET clients (WithEvents, +=).
	/// </summary>
	[TypeLibType(TypeLibTypeFlags.FHidden)]
	[ComVisible(false)]
    public interface _IJalvavanAccelerometerEvents_Event
    {
		event _IJalvavanAccelerometerEvents_OnDetachEventHandler OnDetach;
		event _IJalvavanAccelerometerEvents_OnErrorEventHandler OnError;
		event _IJalvavanAccelerometerEvents_OnAccelerationChangeEventHandler OnAccelerationChange;
    }
}
