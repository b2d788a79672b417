namespace JALVAVAN
{
	/// <summary>
	/// COM coclass wrapper for the LED board, created through its registered GUID; every member
	/// forwards to the COM object.
	/// </summary>
	[System.Runtime.InteropServices.ComImport]
	[System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
	[System.Runtime.InteropServices.ComSourceInterfaces("JALVAVAN._IJalvavanLEDEvents\0\0")]
	[System.Runtime.InteropServices.Guid("50484944-4745-5453-3000-00000000000D")]
	[System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
	public class JalvavanLEDClass : JALVAVAN.IJalvavanLED, JALVAVAN.JalvavanLED, JALVAVAN._IJalvavanLEDEvents_Event, JALVAVAN.IJalvavan
	{
		/// <summary>
		/// DispId 32775 is shared by Open on every board class so IJalvavan dispatch stays uniform.
		/// </summary>
		[System.Runtime.InteropServices.DispId(32775)]
		public virtual extern void Open([System.Runtime.InteropServices.In] bool Locked, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Optional] int SerialNumber);

		/// <summary>
		/// Restricted in the type library, so scripting clients cannot see it; it is meant for the
		/// library's own detach handling.
		/// </summary>
		[System.Runtime.InteropServices.DispId(32776)]
		[System.Runtime.InteropServices.TypeLibFunc(System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted)]
		extern void JALVAVAN.IJalvavanLED.OnDetach();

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
		/// Tag marshals as a VARIANT, so only VARIANT-compatible values round-trip.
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
		/// Explicit IJalvavan form of Open, only reachable through an IJalvavan reference.
		/// </summary>
		extern void JALVAVAN.IJalvavan.Open([System.Runtime.InteropServices.In] bool Locked, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Optional] int SerialNumber);

		[System.Runtime.InteropServices.TypeLibFunc(System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted)]
		extern void JALVAVAN.IJalvavan.OnDetach();

		/// <summary>
		/// The events of _IJalvavanLEDEvents_Event, hooked up through the COM connection point. C#
		/// allows no method and event of one name in a class, so the OnDetach method above is
		/// implemented explicitly.
		/// </summary>
		public virtual extern event _IJalvavanLEDEvents_OnDetachEventHandler OnDetach;
		public virtual extern event _IJalvavanLEDEvents_OnErrorEventHandler OnError;
	}
}
