using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;

#pragma warning disable 1591

namespace JALVAVAN
{
	/// <summary>
	/// Dispatch-only source interface of the servo board; events arrive by DispId, so keep 1 to 2
	/// unchanged.
	/// </summary>
	[Guid("50484944-4745-5453-2000-000000000004")]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[ComImport()]
    public interface _IJalvavanServoEvents
    {
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(1)]
		void OnDetach();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(2)]
		void OnError([In][MarshalAs(UnmanagedType.BStr)] string Description, [In] int SCODE);
    }

	/// <summary>
	/// Event view of _IJalvavanServoEvents for .NET clients (WithEvents, +=); the runtime connects
	/// it through the event provider.
	/// </summary>
	[ComEventInterface(typeof(_IJalvavanServoEvents), typeof(_IJalvavanServoEvents_EventProvider))]
	[TypeLibType(TypeLibTypeFlags.FHidden)]
	[ComVisible(false)]
    public interface _IJalvavanServoEvents_Event
    {
		event _IJalvavanServoEvents_OnDetachEventHandler OnDetach;
		event _IJalvavanServoEvents_OnErrorEventHandler OnError;
    }

	[ComVisible(false)]
	public delegate void _IJalvavanServoEvents_OnDetachEventHandler();
	[ComVisible(false)]
	public delegate void _IJalvavanServoEvents_OnErrorEventHandler([In][MarshalAs(UnmanagedType.BStr)] string Description, [In] int SCODE);
}
