using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;

#pragma warning disable 1591

namespace JALVAVAN
{
	/// <summary>
	/// JalvavanStepper COM Class
	/// </summary>
	[Guid("50484944-4745-5453-3000-00000000000F")]
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
	[ClassInterface(ClassInterfaceType.None)]
	[ComSourceInterfaces("JALVAVAN._IJalvavanStepperEvents\0\0")]
	[ComImport()]
    public class JalvavanStepperClass : JalvavanStepper, IJalvavanStepper, _IJalvavanStepperEvents_Event, IJalvavan
    {
		//
		// Metadata methods.
		//

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(32775)]
		public extern virtual void Open([In] bool Locked, [Optional] [In] int SerialNumber);

		/// <summary>
		/// FRestricted marks this as restricted in the type library, so scripting clients do not
		/// see it, though .NET callers can still invoke it.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(32776)]
		[TypeLibFunc(TypeLibFuncFlags.FRestricted)]
		extern void IJalvavanStepper.OnDetach();

		//
		// Acceleration
		//

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(32752)]
		public extern virtual int get_Acceleration([In] int Index);

		/// <summary>
		/// The setter shares DispId 32752 with the getter because COM treats them as one indexed
		/// property; changing one id without the other splits the property.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(32752)]
		public extern virtual void set_Acceleration([In] int Index, [In] int pVal);

		//
		// MotorSpeed
		//

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(32753)]
		public extern virtual int get_MotorSpeed([In] int Index);

		/// <summary>
		/// Index selects the motor; the getter and setter share DispId 32753 as one indexed
		/// property.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(32753)]
		public extern virtual void set_MotorSpeed([In] int Index, [In] int pVal);

		//
		// Torque
		//

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(32754)]
		public extern virtual int get_Torque([In] int Index);

		/// <summary>
		/// Torque is an indexed property on DispId 32754; keep both accessors on the same id.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(32754)]
		public extern virtual void set_Torque([In] int Index, [In] int pVal);

		//
		// InputState
		//

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(32758)]
		public extern virtual bool get_InputState([In] int Index);

		//
		// IJalvavan
		//

		extern string IJalvavan.DeviceType
		{
			// DeviceType comes back as a BStr, which the marshaler turns into a managed string.
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
		}

		/// <summary>
		/// Explicit implementation: SerialNumber is reachable only through an IJalvavan reference.
		/// </summary>
		extern int IJalvavan.SerialNumber
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
			get;
		}

		/// <summary>
		/// Tag is marshaled as a VARIANT (UnmanagedType.Struct), so any value that fits in a
		/// VARIANT can be stored.
		/// </summary>
		extern object IJalvavan.Tag
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
			[return: MarshalAs(UnmanagedType.Struct)]
			get;
			// The setter also marshals through a VARIANT; a managed object with no VARIANT form
			// fails at the call.
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
			[param: In]
			[param: MarshalAs(UnmanagedType.Struct)]
			set;
		}

		/// <summary>
		/// IsAttached is read-only and is only readable through IJalvavan.
		/// </summary>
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

		extern string IJalvavan.LibraryVersion
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
		}

		/// <summary>
		/// Open is declared twice, once public with DispId 32775 and once explicitly for IJalvavan;
		/// both must keep the same signature.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		extern void IJalvavan.Open([In] bool Locked, [Optional] [In] int SerialNumber);

		/// <summary>
		/// This explicit OnDetach is also restricted, matching the public one.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[TypeLibFunc(TypeLibFuncFlags.FRestricted)]
		extern void IJalvavan.OnDetach();

		/// <summary>
		/// The events of _IJalvavanStepperEvents_Event, hooked up through the COM connection point.
		/// C# allows no method and event of one name in a class, so the OnDetach method above is
		/// implemented explicitly.
		/// </summary>
		public virtual extern event _IJalvavanStepperEvents_OnDetachEventHandler OnDetach;
		public virtual extern event _IJalvavanStepperEvents_OnErrorEventHandler OnError;
		public virtual extern event _IJalvavanStepperEvents_OnInputChangeEventHandler OnInputChange;
		public virtual extern event _IJalvavanStepperEvents_OnPositionChangeEventHandler OnPositionChange;
		public virtual extern event _IJalvavanStepperEvents_OnTorqueChangeEventHandler OnTorqueChange;
	}
}
