/*
 * Declares the stepper's COM event contract: a dispatch-only source interface with five
 * notifications matched by DispId, a hidden managed interface exposing the same five as .NET
 * events, and one delegate type per event. Each delegate's parameter list copies its dispatch
 * method's, so a change to one must be made to the other.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;

#pragma warning disable 1591

namespace JALVAVAN
{
	/// <summary>
	/// Dispatch-only source interface of the stepper; events arrive by DispId, so keep 1 to 5
	/// unchanged.
	/// </summary>
	[Guid("50484944-4745-5453-2000-00000000000F")]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[ComImport()]
    public interface _IJalvavanStepperEvents
    {
		/// <summary>
		/// MethodCodeType.Runtime with InternalCall means there is no managed body; the interop
		/// layer performs each call.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(1)]
		void OnDetach();

		/// <summary>
		/// SCODE is a signed int, so an error code with its high bit set reaches managed code as a
		/// negative number.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(2)]
		void OnError([In][MarshalAs(UnmanagedType.BStr)] string Description, [In] int SCODE);

		/// <summary>
		/// Index says which input changed; nothing in this declaration bounds it.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(3)]
		void OnInputChange([In] int Index, [In] bool NewState);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(4)]
		void OnPositionChange([In] int Index, [In] double Position);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(5)]
		void OnTorqueChange([In] int Index, [In] int Torque);
    }

	/// <summary>
	/// Event view of _IJalvavanStepperEvents for .NET clients (WithEvents, +=).
	/// </summary>
	[TypeLibType(TypeLibTypeFlags.FHidden)]
	[ComVisible(false)]
    public interface _IJalvavanStepperEvents_Event
    {
		/// <summary>
		/// Event names match the dispatch method names, and each event's type is the delegate of
		/// the same name declared below.
		/// </summary>
		event _IJalvavanStepperEvents_OnDetachEventHandler OnDetach;
		event _IJalvavanStepperEvents_OnErrorEventHandler OnError;
		event _IJalvavanStepperEvents_OnInputChangeEventHandler OnInputChange;
		event _IJalvavanStepperEvents_OnPositionChangeEventHandler OnPositionChange;
		event _IJalvavanStepperEvents_OnTorqueChangeEventHandler OnTorqueChange;
    }

	/// <summary>
	/// ComVisible(false) keeps these delegates out of what COM sees; they serve managed subscribers
	/// only.
	/// </summary>
	[ComVisible(false)]
	public delegate void _IJalvavanStepperEvents_OnDetachEventHandler();
	[ComVisible(false)]
	public delegate void _IJalvavanStepperEvents_OnErrorEventHandler([In][MarshalAs(UnmanagedType.BStr)] string Description, [In] int SCODE);
	[ComVisible(false)]
	public delegate void _IJalvavanStepperEvents_OnInputChangeEventHandler([In] int Index, [In] bool NewState);
	[ComVisible(false)]
	public delegate void _IJalvavanStepperEvents_OnPositionChangeEventHandler([In] int Index, [In] double Position);
	[ComVisible(false)]
	public delegate void _IJalvavanStepperEvents_OnTorqueChangeEventHandler([In] int Index, [In] int Torque);
}
