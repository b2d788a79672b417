/*
 * Declares the COM event contract of the power board. Alongside the common detach and error
 * notices, its one data event reports a Current value for an int Index. The hidden _Event
 * interface is tied to the source interface through ComEventInterface. It gives .NET handlers
 * events that mirror each source method by name and arguments.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;

#pragma warning disable 1591

namespace JALVAVAN
{
	/// <summary>
	/// Dispatch-only source interface of the power board; events arrive by DispId, so keep 1 to 3
	/// unchanged.
	/// </summary>
	[Guid("50484944-4745-5453-2000-000000000006")]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[ComImport()]
    public interface _IJalvavanPowerEvents
    {
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(1)]
		void OnDetach();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(2)]
		void OnError([In][MarshalAs(UnmanagedType.BStr)] string Description, [In] int SCODE);

		/// <summary>
		/// Index and Current are plain 32-bit ints passed by value; the declaration sets no unit or
		/// range for either.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(3)]
		void OnCurrentChange([In] int Index, [In] int Current);
    }

	/// <summary>
	/// Event view of _IJalvavanPowerEvents for .NET clients (WithEvents, +=); the runtime connects
	/// it through the event provider.
	/// </summary>
	[ComEventInterface(typeof(_IJalvavanPowerEvents), typeof(_IJalvavanPowerEvents_EventProvider))]
	[TypeLibType(TypeLibTypeFlags.FHidden)]
	[ComVisible(false)]
    public interface _IJalvavanPowerEvents_Event
    {
		event _IJalvavanPowerEvents_OnDetachEventHandler OnDetach;
		event _IJalvavanPowerEvents_OnErrorEventHandler OnError;
		event _IJalvavanPowerEvents_OnCurrentChangeEventHandler OnCurrentChange;
    }

	/// <summary>
	/// The delegate order here differs from the event order, which does not matter, since each
	/// event names its delegate type directly.
	/// </summary>
	[ComVisible(false)]
	public delegate void _IJalvavanPowerEvents_OnCurrentChangeEventHandler([In] int Index, [In] int Current);
	[ComVisible(false)]
	public delegate void _IJalvavanPowerEvents_OnDetachEventHandler();
	[ComVisible(false)]
	public delegate void _IJalvavanPowerEvents_OnErrorEventHandler([In][MarshalAs(UnmanagedType.BStr)] string Description, [In] int SCODE);
}
