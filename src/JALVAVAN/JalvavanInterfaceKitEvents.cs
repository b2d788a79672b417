/*
 * Routes the interface kit's notifications to .NET handlers. The COM object calls the dispatch
 * source interface by DispId. The event interface, tied to that source by ComEventInterface, is
 * what .NET code subscribes to. Each delegate repeats the parameters of the source method of the
 * same name. The input and sensor events carry an Index, so one handler can serve every channel.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;

#pragma warning disable 1591

namespace JALVAVAN
{
	/// <summary>
	/// Dispatch-only source interface of the interface kit; events arrive by DispId, so keep 1 to 4
	/// unchanged.
	/// </summary>
	[Guid("50484944-4745-5453-2000-000000000003")]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[ComImport()]
    public interface _IJalvavanInterfaceKitEvents
    {
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(1)]
		void OnDetach();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(2)]
		void OnError([In][MarshalAs(UnmanagedType.BStr)] string Description, [In] int SCODE);

		/// <summary>
		/// Index and InputState form the same pair that get_InputState on IJalvavanInterfaceKit
		/// reads by polling. InputState crosses the dispatch call as VARIANT_BOOL.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(3)]
		void OnInputChange([In] int Index, [In] bool InputState);

		/// <summary>
		/// SensorValue is an int, the same type that get_SensorValue on IJalvavanInterfaceKit
		/// returns.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(4)]
		void OnSensorChange([In] int Index, [In] int SensorValue);
    }

	/// <summary>
	/// Event view of _IJalvavanInterfaceKitEvents for .NET clients (WithEvents, +=); the runtime
	/// connects it through the event provider.
	/// </summary>
	[ComEventInterface(typeof(_IJalvavanInterfaceKitEvents), typeof(_IJalvavanInterfaceKitEvents_EventProvider))]
	[TypeLibType(TypeLibTypeFlags.FHidden)]
	[ComVisible(false)]
    public interface _IJalvavanInterfaceKitEvents_Event
    {
		event _IJalvavanInterfaceKitEvents_OnDetachEventHandler OnDetach;
		event _IJalvavanInterfaceKitEvents_OnErrorEventHandler OnError;
		event _IJalvavanInterfaceKitEvents_OnInputChangeEventHandler OnInputChange;
		event _IJalvavanInterfaceKitEvents_OnSensorChangeEventHandler OnSensorChange;
    }

	[ComVisible(false)]
	public delegate void _IJalvavanInterfaceKitEvents_OnDetachEventHandler();
	[ComVisible(false)]
	public delegate void _IJalvavanInterfaceKitEvents_OnErrorEventHandler([In][MarshalAs(UnmanagedType.BStr)] string Description, [In] int SCODE);
	/// <summary>
	/// The parameter types and order must match OnInputChange in the source interface exactly, with
	/// Index first.
	/// </summary>
	[ComVisible(false)]
	public delegate void _IJalvavanInterfaceKitEvents_OnInputChangeEventHandler([In] int Index, [In] bool InputState);
	[ComVisible(false)]
	public delegate void _IJalvavanInterfaceKitEvents_OnSensorChangeEventHandler([In] int Index, [In] int SensorValue);
}
