/*
 * Managed binding for a COM coclass in which all members are extern and run through COM interop on
 * the object created from the Guid. Each channel, chosen by Index, has a float Frequency and int
 * RawPulseOn and RawPulseOff values, all readable and writable. The shared IJalvavan members are
 * reached through an IJalvavan reference, and current changes arrive through OnCurrentChange.
 */
namespace JALVAVAN
{
	[System.Runtime.InteropServices.ComImport]
	[System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
	[System.Runtime.InteropServices.ComSourceInterfaces("JALVAVAN._IJalvavanPowerEvents\0\0")]
	[System.Runtime.InteropServices.Guid("50484944-4745-5453-3000-000000000006")]
	[System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
	public class JalvavanPowerClass : JALVAVAN.IJalvavanPower, JALVAVAN.JalvavanPower, JALVAVAN._IJalvavanPowerEvents_Event, JALVAVAN.IJalvavan
	{
		/// <summary>
		/// Locked and SerialNumber pass to the COM object unchanged.
		/// </summary>
		[System.Runtime.InteropServices.DispId(32775)]
		public virtual extern void Open([System.Runtime.InteropServices.In] bool Locked, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Optional] int SerialNumber);

		[System.Runtime.InteropServices.DispId(32776)]
		[System.Runtime.InteropServices.TypeLibFunc(System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted)]
		extern void JALVAVAN.IJalvavanPower.OnDetach();

		/// <summary>
		/// The get_ and set_ methods of each property share a DispId (1, 2 or 3), so IDispatch sees
		/// three indexed read-write properties.
		/// </summary>
		[System.Runtime.InteropServices.DispId(1)]
		public virtual extern float get_Frequency([System.Runtime.InteropServices.In] int Index);

		/// <summary>
		/// Frequency crosses as a float, and no managed code limits pVal or Index.
		/// </summary>
		[System.Runtime.InteropServices.DispId(1)]
		public virtual extern void set_Frequency([System.Runtime.InteropServices.In] int Index, [System.Runtime.InteropServices.In] float pVal);

		/// <summary>
		/// RawPulseOn and RawPulseOff are separate properties, so setting one here does not set the
		/// other. A caller that needs both changed must call both setters.
		/// </summary>
		[System.Runtime.InteropServices.DispId(2)]
		public virtual extern int get_RawPulseOn([System.Runtime.InteropServices.In] int Index);

		[System.Runtime.InteropServices.DispId(2)]
		public virtual extern void set_RawPulseOn([System.Runtime.InteropServices.In] int Index, [System.Runtime.InteropServices.In] int pVal);

		[System.Runtime.InteropServices.DispId(3)]
		public virtual extern int get_RawPulseOff([System.Runtime.InteropServices.In] int Index);

		[System.Runtime.InteropServices.DispId(3)]
		public virtual extern void set_RawPulseOff([System.Runtime.InteropServices.In] int Index, [System.Runtime.InteropServices.In] int pVal);

		extern string JALVAVAN.IJalvavan.DeviceType
		{
			[return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
			get;
		}

		extern int JALVAVAN.IJalvavan.SerialNumber
		{
			get;
		}

		/// <summary>
		/// UnmanagedType.Struct marshals Tag as a VARIANT when it is read and when it is set.
		/// </summary>
		extern object JALVAVAN.IJalvavan.Tag
		{
			[return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
			get;
			[param: System.Runtime.InteropServices.In]
			[param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
			set;
		}

		extern bool JALVAVAN.IJalvavan.IsAttached
		{
			get;
		}

		extern float JALVAVAN.IJalvavan.DeviceVersion
		{
			get;
		}

		extern string JALVAVAN.IJalvavan.LibraryVersion
		{
			[return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
			get;
		}

		/// <summary>
		/// Explicit IJalvavan Open, reached only through an IJalvavan reference; SerialNumber is
		/// optional.
		/// </summary>
		extern void JALVAVAN.IJalvavan.Open([System.Runtime.InteropServices.In] bool Locked, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Optional] int SerialNumber);

		/// <summary>
		/// FRestricted hides this OnDetach from scripting clients, and it is reachable only through
		/// IJalvavan.
		/// </summary>
		[System.Runtime.InteropServices.TypeLibFunc(System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted)]
		extern void JALVAVAN.IJalvavan.OnDetach();

		/// <summary>
		/// The events of _IJalvavanPowerEvents_Event, hooked up through the COM connection point.
		/// C# allows no method and event of one name in a class, so the OnDetach method above is
		/// implemented explicitly.
		/// </summary>
		public virtual extern event _IJalvavanPowerEvents_OnDetachEventHandler OnDetach;
		/// <summary>
		/// Handlers attach through the COM connection point like OnDetach, and their signatures are
		/// fixed by the delegate types.
		/// </summary>
		public virtual extern event _IJalvavanPowerEvents_OnErrorEventHandler OnError;
		public virtual extern event _IJalvavanPowerEvents_OnCurrentChangeEventHandler OnCurrentChange;
	}
}
