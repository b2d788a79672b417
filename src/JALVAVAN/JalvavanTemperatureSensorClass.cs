/*
 * Binds the temperature sensor's COM class. As an imported coclass with this Guid, constructing it
 * creates the library's object, and each extern member has no managed body but is carried out by
 * that object. Temperature is read per Index through get_Temperature, and changes arrive through
 * the OnTemperatureChange event. The shared IJalvavan members are implemented explicitly, so they
 * are reached through an IJalvavan reference.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;

#pragma warning disable 1591

namespace JALVAVAN
{
	/// <summary>
	/// JalvavanTemperatureSensor COM Class
	/// </summary>
	[Guid("50484944-4745-5453-3000-000000000010")]
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
	[ClassInterface(ClassInterfaceType.None)]
	[ComSourceInterfaces("JALVAVAN._IJalvavanTemperatureSensorEvents\0\0")]
	[ComImport()]
    public class JalvavanTemperatureSensorClass : JalvavanTemperatureSensor, IJalvavanTemperatureSensor, _IJalvavanTemperatureSensorEvents_Event, IJalvavan
    {
		//
		// Metadata methods.
		//

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(32775)]
		public extern virtual void Open([In] bool Locked, [Optional] [In] int SerialNumber);

		/// <summary>
		/// This method is reachable only through an IJalvavanTemperatureSensor reference, because
		/// on a class reference the name OnDetach resolves to the event. DispId 32776 is the same
		/// one the stepper and servo classes use.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(32776)]
		[TypeLibFunc(TypeLibFuncFlags.FRestricted)]
		extern void IJalvavanTemperatureSensor.OnDetach();

		//
		// Temperature
		//

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(32755)]
		public extern virtual double get_Temperature([In] int Index);

		//
		// IJalvavan
		//

		extern string IJalvavan.DeviceType
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
		}

		extern int IJalvavan.SerialNumber
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
			get;
		}

		/// <summary>
		/// Tag travels as a VARIANT both ways, so the object given must be one the marshaller can
		/// turn into a VARIANT.
		/// </summary>
		extern object IJalvavan.Tag
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
			[return: MarshalAs(UnmanagedType.Struct)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
			[param: In]
			[param: MarshalAs(UnmanagedType.Struct)]
			set;
		}

		extern bool IJalvavan.IsAttached
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
			get;
		}

		extern float IJalvavan.DeviceVersion
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
			get;
		}

		/// <summary>
		/// LibraryVersion comes back as a BSTR and is turned into a .NET string, unlike
		/// DeviceVersion, which is a float.
		/// </summary>
		extern string IJalvavan.LibraryVersion
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
		}

		/// <summary>
		/// Explicit IJalvavan copy of Open; SerialNumber is optional, so callers can leave it out.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		extern void IJalvavan.Open([In] bool Locked, [Optional] [In] int SerialNumber);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[TypeLibFunc(TypeLibFuncFlags.FRestricted)]
		extern void IJalvavan.OnDetach();

		/// <summary>
		/// The events of _IJalvavanTemperatureSensorEvents_Event, hooked up through the COM
		/// connection point. C# allows no method and event of one name in a class, so the OnDetach
		/// method above is implemented explicitly.
		/// </summary>
		public virtual extern event _IJalvavanTemperatureSensorEvents_OnDetachEventHandler OnDetach;
		public virtual extern event _IJalvavanTemperatureSensorEvents_OnErrorEventHandler OnError;
		/// <summary>
		/// OnTemperatureChange is the only event here beyond detach and error.
		/// </summary>
		public virtual extern event _IJalvavanTemperatureSensorEvents_OnTemperatureChangeEventHandler OnTemperatureChange;
	}
}
