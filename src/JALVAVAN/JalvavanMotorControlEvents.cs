/*
 * Declares the COM event contract of the motor controller. Besides detach and error notices, it
 * has change notices for inputs, motors and torque, each naming the channel by an int Index.
 * Notifications reach the source interface as IDispatch calls. The hidden _Event interface and its
 * ComVisible(false) delegates give .NET code matching events, name for name and argument for
 * argument.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;

#pragma warning disable 1591

namespace JALVAVAN
{
	/// <summary>
	/// Dispatch-only source interface of the motor controller; events arrive by DispId, so keep 1
	/// to 5 unchanged.
	/// </summary>
	[Guid("50484944-4745-5453-2000-00000000000B")]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[ComImport()]
    public interface _IJalvavanMotorControlEvents
    {
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(1)]
		void OnDetach();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(2)]
		void OnError([In][MarshalAs(UnmanagedType.BStr)] string Description, [In] int SCODE);

		/// <summary>
		/// Value is a bool here but an int in the motor and torque notices. Over IDispatch, default
		/// COM marshaling carries a bool as a VARIANT_BOOL, so no MarshalAs is needed.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(3)]
		void OnInputChange([In] int Index, [In] bool Value);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(4)]
		void OnMotorChange([In] int Index, [In] int Value);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(5)]
		void OnTorqueChange([In] int Index, [In] int Value);
    }

	/// <summary>
	/// Event view of _IJalvavanMotorControlEvents for .NET clients (WithEvents, +=).
	/// </summary>
	[TypeLibType(TypeLibTypeFlags.FHidden)]
	[ComVisible(false)]
    public interface _IJalvavanMotorControlEvents_Event
    {
		event _IJalvavanMotorControlEvents_OnDetachEventHandler OnDetach;
		event _IJalvavanMotorControlEvents_OnErrorEventHandler OnError;
		event _IJalvavanMotorControlEvents_OnInputChangeEventHandler OnInputChange;
		event _IJalvavanMotorControlEvents_OnMotorChangeEventHandler OnMotorChange;
		event _IJalvavanMotorControlEvents_OnTorqueChangeEventHandler OnTorqueChange;
    }

	[ComVisible(false)]
	public delegate void _IJalvavanMotorControlEvents_OnDetachEventHandler();
	[ComVisible(false)]
	public delegate void _IJalvavanMotorControlEvents_OnErrorEventHandler([In][MarshalAs(UnmanagedType.BStr)] string Description, [In] int SCODE);
	/// <summary>
	/// The parameter types must stay int then bool, as in OnInputChange, and int then int for the
	/// motor and torque delegates. Otherwise a handler could not bind to the values a notification
	/// carries.
	/// </summary>
	[ComVisible(false)]
	public delegate void _IJalvavanMotorControlEvents_OnInputChangeEventHandler([In] int Index, [In] bool Value);
	[ComVisible(false)]
	public delegate void _IJalvavanMotorControlEvents_OnMotorChangeEventHandler([In] int Index, [In] int Value);
	[ComVisible(false)]
	public delegate void _IJalvavanMotorControlEvents_OnTorqueChangeEventHandler([In] int Index, [In] int Value);
}
