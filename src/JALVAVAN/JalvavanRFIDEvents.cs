/*
 * Declares the COM event contract of the RFID reader. Besides detach and error notices, it sends
 * OnTag with the tag value as text. The source interface receives the IDispatch calls. The hidden
 * _Event interface, linked through ComEventInterface, exposes the same three notices as .NET
 * events built on the ComVisible(false) delegates that follow.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;

#pragma warning disable 1591

namespace JALVAVAN
{
	/// <summary>
	/// Dispatch-only source interface of the RFID reader; events arrive by DispId, so keep 1 to 3
	/// unchanged.
	/// </summary>
	[Guid("50484944-4745-5453-2000-000000000007")]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[ComImport()]
    public interface _IJalvavanRFIDEvents
    {
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(1)]
		void OnDetach();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(2)]
		void OnError([In][MarshalAs(UnmanagedType.BStr)] string Description, [In] int SCODE);

		/// <summary>
		/// TagValue arrives as a BSTR and is marshaled to a managed string; the declaration puts no
		/// limit on its length or format.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(3)]
		void OnTag([In][MarshalAs(UnmanagedType.BStr)] string TagValue);
    }

	/// <summary>
	/// Event view of _IJalvavanRFIDEvents for .NET clients (WithEvents, +=); the runtime connects
	/// it through the event provider.
	/// </summary>
	[ComEventInterface(typeof(_IJalvavanRFIDEvents), typeof(_IJalvavanRFIDEvents_EventProvider))]
	[TypeLibType(TypeLibTypeFlags.FHidden)]
	[ComVisible(false)]
    public interface _IJalvavanRFIDEvents_Event
    {
		event _IJalvavanRFIDEvents_OnDetachEventHandler OnDetach;
		event _IJalvavanRFIDEvents_OnErrorEventHandler OnError;
		event _IJalvavanRFIDEvents_OnTagEventHandler OnTag;
    }

	[ComVisible(false)]
	public delegate void _IJalvavanRFIDEvents_OnDetachEventHandler();
	[ComVisible(false)]
	public delegate void _IJalvavanRFIDEvents_OnErrorEventHandler([In][MarshalAs(UnmanagedType.BStr)] string Description, [In] int SCODE);
	/// <summary>
	/// Keeps the BStr marshaling of the source method, so the handler's string matches the one in
	/// the call.
	/// </summary>
	[ComVisible(false)]
	public delegate void _IJalvavanRFIDEvents_OnTagEventHandler([In][MarshalAs(UnmanagedType.BStr)] string TagValue);
}
