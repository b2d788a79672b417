/*
 * Declares the temperature sensor's COM event contract: a dispatch-only source interface with
 * three notifications matched by DispId, a hidden managed interface exposing them as .NET events,
 * and a delegate type per event. The ComEventInterface attribute names the event provider class
 * the runtime uses to back that managed interface.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;

#pragma warning disable 1591

namespace JALVAVAN
{
	/// <summary>
	/// Dispatch-only source interface of the temperature sensor; events arrive by DispId, so keep 1
	/// to 3 unchanged.
	/// </summary>
	[Guid("50484944-4745-5453-2000-000000000010")]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[ComImport()]
    public interface _IJalvavanTemperatureSensorEvents
    {
		/// <summary>
		/// Runtime-implemented with no managed body, like every method of this interface.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(1)]
		void OnDetach();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(2)]
		void OnError([In][MarshalAs(UnmanagedType.BStr)] string Description, [In] int SCODE);

		/// <summary>
		/// Temperature is a float here, whereas the humidity sensor's temperature event carries an
		/// int.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(3)]
		void OnTemperatureChange([In] int Index, [In] float Temperature);
    }

	/// <summary>
	/// Event view of _IJalvavanTemperatureSensorEvents for .NET clients (WithEvents, +=); the
	/// runtime connects it through the event provider.
	/// </summary>
	[ComEventInterface(typeof(_IJalvavanTemperatureSensorEvents), typeof(_IJalvavanTemperatureSensorEvents_EventProvider))]
	[TypeLibType(TypeLibTypeFlags.FHidden)]
	[ComVisible(false)]
    public interface _IJalvavanTemperatureSensorEvents_Event
    {
		/// <summary>
		/// Each event takes the delegate of the same name declared below, whose signature has to
		/// match its dispatch method's.
		/// </summary>
		event _IJalvavanTemperatureSensorEvents_OnDetachEventHandler OnDetach;
		event _IJalvavanTemperatureSensorEvents_OnErrorEventHandler OnError;
		event _IJalvavanTemperatureSensorEvents_OnTemperatureChangeEventHandler OnTemperatureChange;
    }

	[ComVisible(false)]
	public delegate void _IJalvavanTemperatureSensorEvents_OnDetachEventHandler();
	[ComVisible(false)]
	public delegate void _IJalvavanTemperatureSensorEvents_OnErrorEventHandler([In][MarshalAs(UnmanagedType.BStr)] string Description, [In] int SCODE);
	[ComVisible(false)]
	public delegate void _IJalvavanTemperatureSensorEvents_OnTemperatureChangeEventHandler([In] int Index, [In] float Temperature);
}
