/*
 * Binds the text LED's COM class. As an imported coclass with this Guid, constructing it creates
 * the library's object, and every extern member is carried out by that object rather than by
 * managed code. Apart from the explicitly implemented IJalvavan members, it declares only Open, a
 * restricted OnDetach, and the detach and error events.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;

#pragma warning disable 1591

namespace JALVAVAN
{
	/// <summary>
	/// JalvavanTextLED COM Class
	/// </summary>
	[Guid("50484944-4745-5453-3000-000000000012")]
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
	[ClassInterface(ClassInterfaceType.None)]
	[ComSourceInterfaces("JALVAVAN._IJalvavanTextLEDEvents\0\0")]
	[ComImport()]
    public class JalvavanTextLEDClass : JalvavanTextLED, IJalvavanTextLED, _IJalvavanTextLEDEvents_Event, IJalvavan
    {
		//
		// Metadata methods.
		//

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(32775)]
		public extern virtual void Open([In] bool Locked, [Optional] [In] int SerialNumber);

		/// <summary>
		/// This method can be called only through an IJalvavanTextLED reference, because on a class
		/// reference the name OnDetach means the event. It is restricted, so type library browsers
		/// hide it.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(32776)]
		[TypeLibFunc(TypeLibFuncFlags.FRestricted)]
		extern void IJalvavanTextLED.OnDetach();

		//
		// IJalvavan
		//

		extern string IJalvavan.DeviceType
		{
			// DeviceType is get-only; the BSTR it returns is converted to a .NET string.
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
		}

		/// <summary>
		/// SerialNumber cannot be set here; a particular board is chosen by the SerialNumber
		/// argument of Open.
		/// </summary>
		extern int IJalvavan.SerialNumber
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
			get;
		}

		/// <summary>
		/// Tag is the only read-write IJalvavan property, with both directions marshalled as a
		/// VARIANT.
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

		extern string IJalvavan.LibraryVersion
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
		}

		/// <summary>
		/// Explicit IJalvavan Open; same parameters as the public method.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		extern void IJalvavan.Open([In] bool Locked, [Optional] [In] int SerialNumber);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[TypeLibFunc(TypeLibFuncFlags.FRestricted)]
		extern void IJalvavan.OnDetach();

		/// <summary>
		/// The events of _IJalvavanTextLEDEvents_Event, hooked up through the COM connection point.
		/// C# allows no method and event of one name in a class, so the OnDetach method above is
		/// implemented explicitly.
		/// </summary>
		public virtual extern event _IJalvavanTextLEDEvents_OnDetachEventHandler OnDetach;
		public virtual extern event _IJalvavanTextLEDEvents_OnErrorEventHandler OnError;
	}
}
