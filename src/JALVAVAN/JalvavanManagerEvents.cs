/*
 * Declares the COM event contract of the manager: it reports when a device attaches, detaches or
 * fails, always passing the IJalvavan device concerned. The dispatch interface fixes what each
 * notification carries. The hidden _Event interface and the ComVisible(false) delegates give .NET
 * code matching events to subscribe to, with the same names and argument lists. A handler
 * therefore receives the same Device, Description and SCODE values that arrive in the call.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;

#pragma warning disable 1591

namespace JALVAVAN
{
	/// <summary>
	/// Dispatch-only source interface of the manager; events arrive by DispId, so keep 1 to 3
	/// unchanged.
	/// </summary>
	[Guid("50484944-4745-5453-2000-000000000002")]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[ComImport()]
    public interface _IJalvavanManagerEvents
    {
		/// <summary>
		/// PreserveSig with a runtime-supplied body means the method is used exactly as declared,
		/// with no HRESULT-to-exception rewriting.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(1)]
		void OnAttach([In][MarshalAs(UnmanagedType.Interface)] IJalvavan Device);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(2)]
		void OnDetach([In][MarshalAs(UnmanagedType.Interface)] IJalvavan Device);

		/// <summary>
		/// Unlike the device-level OnError interfaces, this one puts the Device interface pointer
		/// first, so a single manager handler can tell errors from different devices apart; SCODE
		/// is the raw 32-bit status value.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(3)]
		void OnError([In][MarshalAs(UnmanagedType.Interface)] IJalvavan Device, [In][MarshalAs(UnmanagedType.BStr)] string Description, [In] int SCODE);
    }

	/// <summary>
	/// Event view of _IJalvavanManagerEvents for .NET clients (WithEvents, +=); the runtime
	/// connects it through the event provider.
	/// </summary>
	[ComEventInterface(typeof(_IJalvavanManagerEvents), typeof(_IJalvavanManagerEvents_EventProvider))]
	[TypeLibType(TypeLibTypeFlags.FHidden)]
	[ComVisible(false)]
    public interface _IJalvavanManagerEvents_Event
    {
		event _IJalvavanManagerEvents_OnAttachEventHandler OnAttach;
		event _IJalvavanManagerEvents_OnDetachEventHandler OnDetach;
		event _IJalvavanManagerEvents_OnErrorEventHandler OnError;
    }

	/// <summary>
	/// These delegates stay out of COM; each parameter list must equal its source method, MarshalAs
	/// choices included, or handlers would not line up with the call's arguments.
	/// </summary>
	[ComVisible(false)]
	public delegate void _IJalvavanManagerEvents_OnAttachEventHandler([In][MarshalAs(UnmanagedType.Interface)] IJalvavan Device);
	[ComVisible(false)]
	public delegate void _IJalvavanManagerEvents_OnDetachEventHandler([In][MarshalAs(UnmanagedType.Interface)] IJalvavan Device);
	[ComVisible(false)]
	public delegate void _IJalvavanManagerEvents_OnErrorEventHandler([In][MarshalAs(UnmanagedType.Interface)] IJalvavan Device, [In][MarshalAs(UnmanagedType.BStr)] string Description, [In] int SCODE);
}
