using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;

#pragma warning disable 1591

namespace JALVAVAN
{
	/// <summary>
	/// Dispatch-only source interface of the LED board; events arrive by DispId, so keep 1 to 2
	/// unchanged.
	/// </summary>
	[Guid("50484944-4745-5453-2000-00000000000D")]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[ComImport()]
    public interface _IJalvavanLEDEvents
    {
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(1)]
		void OnDetach();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(2)]
		void OnError([In][MarshalAs(UnmanagedType.BStr)] string Description, [In] int SCODE);
    }

	/// <summary>
	/// Event view of _IJalvavanLEDEvents for .NET clients (WithEvents, +=).
	/// </summary>
	[TypeLibType(TypeLibTypeFlags.FHidden)]
	[ComVisible(false)]
    public interface _IJalvavanLEDEvents_Event
    {
		event _IJalvavanLEDEvents_OnDetachEventHandler OnDetach;
		event _IJalvavanLEDEvents_OnErrorEventHandler OnError;
    }

	[ComVisible(false)]
	public delegate void _IJalvavanLEDEvents_OnDetachEventHandler();
	[ComVisible(false)]
	public delegate void _IJalvavanLEDEvents_OnErrorEventHandler([In][MarshalAs(UnmanagedType.BStr)] string Description, [In] int SCODE);
}
