/*
 * Managed binding for a COM coclass whose members are all extern, so each call goes through COM
 * interop to the object created from the Guid. Values are addressed per channel by Index.
 * Acceleration can be read and set, while Torque and InputState can only be read. The shared
 * IJalvavan members are reached through an IJalvavan reference, and input, motor and torque
 * changes arrive through the events.
 */
namespace JALVAVAN
{
	[System.Runtime.InteropServices.ComImport]
	[System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
	[System.Runtime.InteropServices.ComSourceInterfaces("JALVAVAN._IJalvavanMotorControlEvents\0\0")]
	[System.Runtime.InteropServices.Guid("50484944-4745-5453-3000-00000000000B")]
	[System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
	public class JalvavanMotorControlClass : JALVAVAN.IJalvavanMotorControl, JALVAVAN.JalvavanMotorControl, JALVAVAN._IJalvavanMotorControlEvents_Event, JALVAVAN.IJalvavan
	{
		[System.Runtime.InteropServices.DispId(32775)]
		public virtual extern void Open([System.Runtime.InteropServices.In] bool Locked, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Optional] int SerialNumber);

		[System.Runtime.InteropServices.DispId(32776)]
		[System.Runtime.InteropServices.TypeLibFunc(System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted)]
		extern void JALVAVAN.IJalvavanMotorControl.OnDetach();

		/// <summary>
		/// get_Acceleration and set_Acceleration share DispId 32752 and form one indexed COM
		/// property, which C# shows as two methods.
		/// </summary>
		[System.Runtime.InteropServices.DispId(32752)]
		public virtual extern int get_Acceleration([System.Runtime.InteropServices.In] int Index);

		[System.Runtime.InteropServices.DispId(32752)]
		public virtual extern void set_Acceleration([System.Runtime.InteropServices.In] int Index, [System.Runtime.InteropServices.In] int pVal);

		/// <summary>
		/// Torque is read-only, with no set_ method under DispId 32753.
		/// </summary>
		[System.Runtime.InteropServices.DispId(32753)]
		public virtual extern int get_Torque([System.Runtime.InteropServices.In] int Index);

		/// <summary>
		/// InputState uses DispId 32756 here but 104 on the interface kit, because DispIds are
		/// scoped to each interface. A late-bound caller must therefore use the name, not a number
		/// copied across boards.
		/// </summary>
		[System.Runtime.InteropServices.DispId(32756)]
		public virtual extern bool get_InputState([System.Runtime.InteropServices.In] int Index);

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
		/// Tag is marshalled as a VARIANT both ways, so a value set here must be convertible to a
		/// VARIANT.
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
		/// Explicit IJalvavan Open; forwards to the same COM method as the public Open.
		/// </summary>
		extern void JALVAVAN.IJalvavan.Open([System.Runtime.InteropServices.In] bool Locked, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Optional] int SerialNumber);

		/// <summary>
		/// FRestricted keeps this OnDetach hidden from scripting clients.
		/// </summary>
		[System.Runtime.InteropServices.TypeLibFunc(System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted)]
		extern void JALVAVAN.IJalvavan.OnDetach();

		/// <summary>
		/// The events of _IJalvavanMotorControlEvents_Event, hooked up through the COM connection
		/// point. C# allows no method and event of one name in a class, so the OnDetach method
		/// above is implemented explicitly.
		/// </summary>
		public virtual extern event _IJalvavanMotorControlEvents_OnDetachEventHandler OnDetach;
		/// <summary>
		/// Each event binds through the connection point of the source interface named in
		/// ComSourceInterfaces, and subscribing with += advises the COM object.
		/// </summary>
		public virtual extern event _IJalvavanMotorControlEvents_OnErrorEventHandler OnError;
		public virtual extern event _IJalvavanMotorControlEvents_OnInputChangeEventHandler OnInputChange;
		public virtual extern event _IJalvavanMotorControlEvents_OnMotorChangeEventHandler OnMotorChange;
		public virtual extern event _IJalvavanMotorControlEvents_OnTorqueChangeEventHandler OnTorqueChange;
	}
}
