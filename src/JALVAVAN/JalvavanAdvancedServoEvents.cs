/*
 * Declares the dispatch interface for the advanced servo library's detach, error and
 * position-change events, their three delegate types, and the hidden event interface that .NET
 * clients subscribe to. Through ComEventInterface, adding a handler to that event interface goes
 * to the named event provider type, which links it to the source interface identified by the Guid.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;

#pragma warning disable 1591

namespace JALVAVAN
{
	/// <summary>
	/// The Guid is the interface id used to look up the connection point, so it has to equal the
	/// library's own.
	/// </summary>
	[Guid("50484944-4745-5453-2000-00000000000C")]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[ComImport()]
    public interface _IJalvavanAdvancedServoEvents
    {
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(1)]
		void OnDetach();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(2)]
		void OnError([In][MarshalAs(UnmanagedType.BStr)] string Description, [In] int SCODE);

		/// <summary>
		/// Position is a float here, while the accelerometer's acceleration event uses a double;
		/// the delegate for this event must use the same type.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(3)]
		void OnPositionChange([In] int Index, [In] float Position);
    }

	[ComVisible(false)]
	public delegate void _IJalvavanAdvancedServoEvents_OnDetachEventHandler();

	[ComVisible(false)]
	public delegate void _IJalvavanAdvancedServoEvents_OnErrorEventHandler([In][MarshalAs(UnmanagedType.BStr)] string Description, [In] int SCODE);

	[ComVisible(false)]
	public delegate void _IJalvavanAdvancedServoEvents_OnPositionChangeEventHandler([In] int Index, [In] float Position);

	/// <summary>
	/// Event view of _IJalvavanAdvancedServoEvents for .NET clients (WithEvents, +=); the runtime
	/// connects it through the event provider.
	/// </summary>
	[ComEventInterface(typeof(_IJalvavanAdvancedServoEvents), typeof(_IJalvavanAdvancedServoEvents_EventProvider))]
	[TypeLibType(TypeLibTypeFlags.FHidden)]
	[ComVisible(false)]
    public interface _IJalvavanAdvancedServoEvents_Event
    {
		event _IJalvavanAdvancedServoEvents_OnDetachEventHandler OnDetach;
		event _IJalvavanAdvancedServoEvents_OnErrorEventHandler OnError;
		event _IJalvavanAdvancedServoEvents_OnPositionChangeEventHandler OnPositionChange;
    }
}
