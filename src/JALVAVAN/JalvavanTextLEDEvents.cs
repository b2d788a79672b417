using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;

#pragma warning disable 1591

namespace JALVAVAN
{
	/// <summary>
	/// Dispatch-only source interface of the text LED; events arrive by DispId, so keep 1 to 2
	/// unchanged.
	/// </summary>
	[Guid("50484944-4745-5453-2000-000000000012")]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[ComImport()]
    public interface _IJalvavanTextLEDEvents
    {
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(1)]
		void OnDetach();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(2)]
		void OnError([In][MarshalAs(UnmanagedType.BStr)] string Description, [In] int SCODE);
    }

	/// <summary>
	/// Event view of _IJalvavanTextLEDEvents for .NET clients (WithEvents, +=).
	/// </summary>
	[TypeLibType(TypeLibTypeFlags.FHidden)]
	[ComVisible(false)]
    public interface _IJalvavanTextLEDEvents_Event
    {
		event _IJalvavanTextLEDEvents_OnDetachEventHandler OnDetach;
		event _IJalvavanTextLEDEvents_OnErrorEventHandler OnError;
    }

	[ComVisible(false)]
	public delegate void _IJalvavanTextLEDEvents_OnDetachEventHandler();
	[ComVisible(false)]
	public delegate void _IJalvavanTextLEDEvents_OnErrorEventHandler([In][MarshalAs(UnmanagedType.BStr)] string Description, [In] int SCODE);
}
