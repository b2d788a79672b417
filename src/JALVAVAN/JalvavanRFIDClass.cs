namespace JALVAVAN
{
	/// <summary>
	/// COM coclass wrapper for the RFID reader, created through its registered GUID; all members
	/// forward to the COM object.
	/// </summary>
	[System.Runtime.InteropServices.ComImport]
	[System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
	[System.Runtime.InteropServices.ComSourceInterfaces("JALVAVAN._IJalvavanRFIDEvents\0\0")]
	[System.Runtime.InteropServices.Guid("50484944-4745-5453-3000-000000000007")]
	[System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
	public class JalvavanRFIDClass : JALVAVAN.IJalvavanRFID, JALVAVAN.JalvavanRFID, JALVAVAN._IJalvavanRFIDEvents_Event, JALVAVAN.IJalvavan
	{
		/// <summary>
		/// DispId 32775 is shared with Open on the other board classes for uniform IJalvavan
		/// dispatch.
		/// </summary>
		[System.Runtime.InteropServices.DispId(32775)]
		public virtual extern void Open([System.Runtime.InteropServices.In] bool Locked, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Optional] int SerialNumber);

		/// <summary>
		/// Restricted in the type library and hidden from scripting clients; it is meant for the
		/// library's detach handling.
		/// </summary>
		[System.Runtime.InteropServices.DispId(32776)]
		[System.Runtime.InteropServices.TypeLibFunc(System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted)]
		extern void JALVAVAN.IJalvavanRFID.OnDetach();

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
		/// Tag is carried as a VARIANT, so only values COM can hold in one are kept.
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
		/// Explicit IJalvavan Open; same COM method as the public Open.
		/// </summary>
		extern void JALVAVAN.IJalvavan.Open([System.Runtime.InteropServices.In] bool Locked, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Optional] int SerialNumber);

		[System.Runtime.InteropServices.TypeLibFunc(System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted)]
		extern void JALVAVAN.IJalvavan.OnDetach();

		/// <summary>
		/// The events of _IJalvavanRFIDEvents_Event, hooked up through the COM connection point. C#
		/// allows no method and event of one name in a class, so the OnDetach method above is
		/// implemented explicitly.
		/// </summary>
		public virtual extern event _IJalvavanRFIDEvents_OnDetachEventHandler OnDetach;
		public virtual extern event _IJalvavanRFIDEvents_OnErrorEventHandler OnError;
		public virtual extern event _IJalvavanRFIDEvents_OnTagEventHandler OnTag;
	}
}
