using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;

#pragma warning disable 1591

namespace JALVAVAN
{
	/// <sumary>
	/// JalvavanEncoder COM Class
	/// </sumary>
	[Guid("50484944-4745-5453-3000-00000000000E")]
	[TypeLibType(2)]
	[ClassInterface(ClassInterfaceType.None)]
	[ComSourceInterfaces("JALVAVAN._IJalvavanEncoderEvents\0\0")]
	[ComImport()]
    public class JalvavanEncoderClass : JalvavanEncoder, IJalvavanEncoder
    {
		//
		// Metadata methods.
		//

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(32775)]
		public extern virtual void Open([In] bool Locked, [Optional] [In] int SerialNumber);

		/// <summary>
		/// The runtime, not managed code, supplies this body; the DispId must match the type
		/// library entry or late-bound calls reach the wrong member.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(32776)]
		[TypeLibFunc(1)]
		public extern virtual void OnDetach();
	}
}
