/*
 * Managed binding for a COM coclass in which every member is extern, so each call is routed by the
 * runtime through COM interop to the object created from the Guid, and no logic runs here. Digital
 * inputs, analog sensor readings with their normalize bounds and change triggers, and outputs are
 * read or written by channel Index. The shared IJalvavan members are reached through an IJalvavan
 * reference, and device changes arrive through the events.
 */
namespace JALVAVAN
{
	/// <summary>
	/// ComImport makes new JalvavanInterfaceKitClass() create the COM object by the Guid below.
	/// ClassInterfaceType.None exposes only the listed interfaces, and the ComSourceInterfaces
	/// string is a null-separated list ending in a double null.
	/// </summary>
	[System.Runtime.InteropServices.ComImport]
	[System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
	[System.Runtime.InteropServices.ComSourceInterfaces("JALVAVAN._IJalvavanInterfaceKitEvents\0\0")]
	[System.Runtime.InteropServices.Guid("50484944-4745-5453-3000-000000000003")]
	[System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
	public class JalvavanInterfaceKitClass : JALVAVAN.IJalvavanInterfaceKit, JALVAVAN.JalvavanInterfaceKit, JALVAVAN._IJalvavanInterfaceKitEvents_Event, JALVAVAN.IJalvavan
	{
		[System.Runtime.InteropServices.DispId(32775)]
		public virtual extern void Open([System.Runtime.InteropServices.In] bool Locked, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Optional] int SerialNumber);

		/// <summary>
		/// FRestricted hides this OnDetach from scripting clients, and managed code reaches it only
		/// through an IJalvavanInterfaceKit reference.
		/// </summary>
		[System.Runtime.InteropServices.DispId(32776)]
		[System.Runtime.InteropServices.TypeLibFunc(System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted)]
		extern void JALVAVAN.IJalvavanInterfaceKit.OnDetach();

		/// <summary>
		/// No managed code checks Index. A failing HRESULT from the COM call is thrown by interop
		/// as an exception.
		/// </summary>
		[System.Runtime.InteropServices.DispId(104)]
		public virtual extern bool get_InputState([System.Runtime.InteropServices.In] int Index);

		[System.Runtime.InteropServices.DispId(106)]
		public virtual extern int get_SensorRawValue([System.Runtime.InteropServices.In] int Index);

		/// <summary>
		/// A get_ and set_ pair sharing a DispId, 107 here, is one indexed COM property under
		/// IDispatch. C# cannot declare named indexed properties, so it shows as two methods.
		/// </summary>
		[System.Runtime.InteropServices.DispId(107)]
		public virtual extern int get_SensorNormalizeMinimum([System.Runtime.InteropServices.In] int Index);

		[System.Runtime.InteropServices.DispId(107)]
		public virtual extern void set_SensorNormalizeMinimum([System.Runtime.InteropServices.In] int Index, [System.Runtime.InteropServices.In] int pVal);

		[System.Runtime.InteropServices.DispId(108)]
		public virtual extern int get_SensorNormalizeMaximum([System.Runtime.InteropServices.In] int Index);

		[System.Runtime.InteropServices.DispId(108)]
		public virtual extern void set_SensorNormalizeMaximum([System.Runtime.InteropServices.In] int Index, [System.Runtime.InteropServices.In] int pVal);

		[System.Runtime.InteropServices.DispId(109)]
		public virtual extern int get_SensorChangeTrigger([System.Runtime.InteropServices.In] int Index);

		[System.Runtime.InteropServices.DispId(109)]
		public virtual extern void set_SensorChangeTrigger([System.Runtime.InteropServices.In] int Index, [System.Runtime.InteropServices.In] int pVal);

		[System.Runtime.InteropServices.DispId(110)]
		public virtual extern int get_SensorValue([System.Runtime.InteropServices.In] int Index);

		[System.Runtime.InteropServices.DispId(102)]
		public virtual extern int NumOutputs
		{
			get;
		}

		/// <summary>
		/// OutputState, the indexer of IJalvavanInterfaceKit; Index selects the output channel.
		/// </summary>
		[System.Runtime.InteropServices.DispId(105)]
		[System.Runtime.CompilerServices.IndexerName("OutputState")]
		public virtual extern bool this[[System.Runtime.InteropServices.In] int Index]
		{
			get;
			// Get and set share DispId 105, so COM sees one read-write OutputState property
			// indexed by channel.
			[param: System.Runtime.InteropServices.In]
			set;
		}

		/// <summary>
		/// Explicit implementations of the shared IJalvavan interface, reached only through an
		/// IJalvavan reference; they marshal to the same COM object as the public members.
		/// </summary>
		extern string JALVAVAN.IJalvavan.DeviceType
		{
			[return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
			get;
		}

		extern int JALVAVAN.IJalvavan.SerialNumber
		{
			get;
		}

		extern object JALVAVAN.IJalvavan.Tag
		{
			// UnmanagedType.Struct marshals Tag as a VARIANT in both directions.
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
		/// Same COM method as the public Open, exposed again for IJalvavan callers; SerialNumber is
		/// optional and may be left out.
		/// </summary>
		extern void JALVAVAN.IJalvavan.Open([System.Runtime.InteropServices.In] bool Locked, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Optional] int SerialNumber);

		/// <summary>
		/// This restricted OnDetach is callable only through an IJalvavan reference.
		/// </summary>
		[System.Runtime.InteropServices.TypeLibFunc(System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted)]
		extern void JALVAVAN.IJalvavan.OnDetach();

		/// <summary>
		/// The events of _IJalvavanInterfaceKitEvents_Event, hooked up through the COM connection
		/// point. C# allows no method and event of one name in a class, so the OnDetach method
		/// above is implemented explicitly.
		/// </summary>
		public virtual extern event _IJalvavanInterfaceKitEvents_OnDetachEventHandler OnDetach;
		/// <summary>
		/// These subscribe like OnDetach, and each handler signature is fixed by its delegate type.
		/// </summary>
		public virtual extern event _IJalvavanInterfaceKitEvents_OnErrorEventHandler OnError;
		public virtual extern event _IJalvavanInterfaceKitEvents_OnInputChangeEventHandler OnInputChange;
		public virtual extern event _IJalvavanInterfaceKitEvents_OnSensorChangeEventHandler OnSensorChange;
	}
}
