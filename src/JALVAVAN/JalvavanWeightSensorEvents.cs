/*
 * Declares the dispatch interface through which the weight sensor library reports detach, errors
 * and weight changes. It also declares the hidden event interface that .NET clients subscribe to
 * and the three delegates those events use.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;

#pragma warning disable 1591

namespace JALVAVAN
{
	/// <summary>
	/// The Guid must match the library's outgoing interface id, since a connection point is looked
	/// up by it.
	/// </summary>
	[Guid("50484944-4745-5453-2000-000000000008")]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[ComVisible(false)]
	[ComImport()]
    public interface _IJalvavanWeightSensorEvents
    {
		[DispId(1)]
		void OnDetach();

		/// <summary>
		/// Description arrives as a BSTR converted to a string, and SCODE arrives as a plain int.
		/// </summary>
		[DispId(2)]
		void OnError([In][MarshalAs(UnmanagedType.BStr)] string Description, [In] int SCODE);

		/// <summary>
		/// Weight arrives as a double, with no Index: the board has one scale.
		/// </summary>
		[DispId(3)]
		void OnWeightChange([In] double Weight);
    }

	/// <summary>
	/// Event view of _IJalvavanWeightSensorEvents for .NET clients (WithEvents, +=).
	/// </summary>
	[TypeLibType(TypeLibTypeFlags.FHidden)]
	[ComVisible(false)]
    public interface _IJalvavanWeightSensorEvents_Event
    {
		event _IJalvavanWeightSensorEvents_OnDetachEventHandler OnDetach;
		event _IJalvavanWeightSensorEvents_OnErrorEventHandler OnError;
		event _IJalvavanWeightSensorEvents_OnWeightChangeEventHandler OnWeightChange;
    }

	[ComVisible(false)]
	public delegate void _IJalvavanWeightSensorEvents_OnDetachEventHandler();
	[ComVisible(false)]
	public delegate void _IJalvavanWeightSensorEvents_OnErrorEventHandler([In][MarshalAs(UnmanagedType.BStr)] string Description, [In] int SCODE);
	[ComVisible(false)]
	public delegate void _IJalvavanWeightSensorEvents_OnWeightChangeEventHandler([In] double Weight);
}
