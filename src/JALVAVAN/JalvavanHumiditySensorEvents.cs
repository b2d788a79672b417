/*
 * Carries the humidity sensor's notifications from the COM object to .NET handlers. The COM object
 * raises them by calling the dispatch source interface by DispId. The event interface is what .NET
 * code subscribes to with += or WithEvents. Each delegate repeats the parameters of the source
 * method of the same name, so a signature change has to be made in both the source method and its
 * delegate.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;

#pragma warning disable 1591

namespace JALVAVAN
{
	/// <summary>
	/// Dispatch-only source interface of the humidity sensor; events arrive by DispId, so keep 1 to
	/// 4 unchanged.
	/// </summary>
	[Guid("50484944-4745-5453-2000-000000000005")]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[ComImport()]
    public interface _IJalvavanHumiditySensorEvents
    {
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(1)]
		void OnDetach();

		/// <summary>
		/// Description arrives as a BSTR and is marshalled to a .NET string. SCODE is a plain int.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(2)]
		void OnError([In][MarshalAs(UnmanagedType.BStr)] string Description, [In] int SCODE);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(3)]
		void OnTemperatureChange([In] int Temperature);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(4)]
		void OnHumidityChange([In] int Humidity);
    }

	/// <summary>
	/// Event view of _IJalvavanHumiditySensorEvents for .NET clients (WithEvents, +=).
	/// </summary>
	[TypeLibType(TypeLibTypeFlags.FHidden)]
	[ComVisible(false)]
    public interface _IJalvavanHumiditySensorEvents_Event
    {
		event _IJalvavanHumiditySensorEvents_OnDetachEventHandler OnDetach;
		event _IJalvavanHumiditySensorEvents_OnErrorEventHandler OnError;
		event _IJalvavanHumiditySensorEvents_OnTemperatureChangeEventHandler OnTemperatureChange;
		event _IJalvavanHumiditySensorEvents_OnHumidityChangeEventHandler OnHumidityChange;
    }

	[ComVisible(false)]
	public delegate void _IJalvavanHumiditySensorEvents_OnDetachEventHandler();
	[ComVisible(false)]
	public delegate void _IJalvavanHumiditySensorEvents_OnErrorEventHandler([In][MarshalAs(UnmanagedType.BStr)] string Description, [In] int SCODE);
	/// <summary>
	/// The order of these delegate declarations has no effect, unlike the member order in the
	/// source interface, so Humidity may come before Temperature here.
	/// </summary>
	[ComVisible(false)]
	public delegate void _IJalvavanHumiditySensorEvents_OnHumidityChangeEventHandler([In] int Humidity);
	[ComVisible(false)]
	public delegate void _IJalvavanHumiditySensorEvents_OnTemperatureChangeEventHandler([In] int Temperature);
}
