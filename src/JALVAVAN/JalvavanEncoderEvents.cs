/*
 * Declares the dispatch interface through which the encoder library reports detach, errors,
 * digital input changes and position changes. It also declares the hidden event interface that
 * .NET clients subscribe to and a delegate for each of its four events. The delegates follow the
 * event interface in the file, which C# allows because declaration order within a namespace does
 * not matter.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;

#pragma warning disable 1591

namespace JALVAVAN
{
	[Guid("50484944-4745-5453-2000-00000000000E")]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[ComImport()]
    public interface _IJalvavanEncoderEvents
    {
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(1)]
		void OnDetach();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(2)]
		void OnError([In][MarshalAs(UnmanagedType.BStr)] string Description, [In] int SCODE);

		/// <summary>
		/// Index picks the input, and NewState carries its new value.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(3)]
		void OnInputChange([In] int Index, [In] bool NewState);

		/// <summary>
		/// Position changes carry three ints, Index, Time and EncoderDisplacement; dispatch
		/// arguments are positional, so the delegate lists them in the same order.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(4)]
		void OnPositionChange([In] int Index, [In] int Time, [In] int EncoderDisplacement);
    }

	/// <summary>
	/// Not exposed to COM; the other handlers follow the event view below.
	/// </summary>
	[ComVisible(false)]
	public delegate void _IJalvavanEncoderEvents_OnDetachEventHandler();

	/// <summary>
	/// Event view of _IJalvavanEncoderEvents for .NET clients (WithEvents, +=).
	/// </summary>
	[TypeLibType(TypeLibTypeFlags.FHidden)]
	[ComVisible(false)]
    public interface _IJalvavanEncoderEvents_Event
    {
		event _IJalvavanEncoderEvents_OnDetachEventHandler OnDetach;
		event _IJalvavanEncoderEvents_OnErrorEventHandler OnError;
		event _IJalvavanEncoderEvents_OnInputChangeEventHandler OnInputChange;
		/// <summary>
		/// Each event's delegate must keep the parameter list of the dispatch method with the same
		/// name.
		/// </summary>
		event _IJalvavanEncoderEvents_OnPositionChangeEventHandler OnPositionChange;
    }

	[ComVisible(false)]
	public delegate void _IJalvavanEncoderEvents_OnErrorEventHandler([In][MarshalAs(UnmanagedType.BStr)] string Description, [In] int SCODE);
	[ComVisible(false)]
	public delegate void _IJalvavanEncoderEvents_OnInputChangeEventHandler([In] int Index, [In] bool NewState);
	[ComVisible(false)]
	public delegate void _IJalvavanEncoderEvents_OnPositionChangeEventHandler([In] int Index, [In] int Time, [In] int EncoderDisplacement);
}
