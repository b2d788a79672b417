namespace JALVAVAN
{
	/// <summary>
	/// COM coclass wrapper created through its registered GUID; it only exposes the shared
	/// IJalvavan members besides Open and OnDetach.
	/// </summary>
	[System.Runtime.InteropServices.ComImport]
	[System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
	[System.Runtime.InteropServices.ComSourceInterfaces("JALVAVAN._IJalvavanMarmotEvents\0\0")]
	[System.Runtime.InteropServices.Guid("50484944-4745-5453-3000-000000000009")]
	[System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
	public class JalvavanMarmotClass : JALVAVAN.IJalvavanMarmot, JALVAVAN.JalvavanMarmot, JALVAVAN._IJalvavanMarmotEvents_Event, JALVAVAN.IJalvavan
	{
		/// <summary>
		/// DispId 32775 matches Open on the other boards so IJalvavan dispatch reaches the same
		/// slot.
		/// </summary>
		[System.Runtime.InteropServices.DispId(32775)]
		public virtual extern void Open([System.Runtime.InteropServices.In] bool Locked, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Optional] int SerialNumber);

		/// <summary>
		/// Restricted, so hidden from scripting clients; it is intended for the library's detach
		/// handling.
		/// </summary>
		[System.Runtime.InteropServices.DispId(32776)]
		[System.Runtime.InteropServices.TypeLibFunc(System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted)]
		extern void JALVAVAN.IJalvavanMarmot.OnDetach();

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
		/// Tag travels as a VARIANT, so it can hold only values COM can represent that way.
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
		/// Explicit IJalvavan Open; the same COM method as the public one, reachable through an
		/// IJalvavan reference.
		/// </summary>
		extern void JALVAVAN.IJalvavan.Open([System.Runtime.InteropServices.In] bool Locked, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Optional] int SerialNumber);

		[System.Runtime.InteropServices.TypeLibFunc(System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted)]
		extern void JALVAVAN.IJalvavan.OnDetach();

		/// <summary>
		/// The events of _IJalvavanMarmotEvents_Event, hooked up through the COM connection point.
		/// C# allows no method and event of one name in a class, so the OnDetach method above is
		/// implemented explicitly.
		/// </summary>
		public virtual extern event _IJalvavanMarmotEvents_OnDetachEventHandler OnDetach;
		public virtual extern event _IJalvavanMarmotEvents_OnErrorEventHandler OnError;
		public virtual extern event _IJalvavanMarmotEvents_OnButtonDownEventHandler OnButtonDown;
		public virtual extern event _IJalvavanMarmotEvents_OnButtonUpEventHandler OnButtonUp;
		public virtual extern event _IJalvavanMarmotEvents_OnMoveEventHandler OnMove;
	}
}
