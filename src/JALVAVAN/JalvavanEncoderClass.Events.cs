using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;

#pragma warning disable 1591

namespace JALVAVAN
{
	/// <summary>
	/// JalvavanEncoder COM Class
	/// </summary>
	// The attributes and the rest of this class (Open, InputState, IJalvavan) stand in JalvavanEncoderClass.cs.
    public partial class JalvavanEncoderClass : JalvavanEncoder, IJalvavanEncoder
    {
		//
		// Metadata methods.
		//

		/// <summary>
		/// The runtime, not managed code, supplies this body; the DispId must match the type
		/// library entry or late-bound calls reach the wrong member.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(32776)]
		[TypeLibFunc(TypeLibFuncFlags.FRestricted)]
		extern void IJalvavanEncoder.OnDetach();

		/// <summary>
		/// The events of _IJalvavanEncoderEvents_Event, hooked up through the COM connection point.
		/// C# allows no method and event of one name in a class, so the OnDetach method above is
		/// implemented explicitly.
		/// </summary>
		public virtual extern event _IJalvavanEncoderEvents_OnDetachEventHandler OnDetach;
		public virtual extern event _IJalvavanEncoderEvents_OnErrorEventHandler OnError;
		public virtual extern event _IJalvavanEncoderEvents_OnInputChangeEventHandler OnInputChange;
		public virtual extern event _IJalvavanEncoderEvents_OnPositionChangeEventHandler OnPositionChange;
	}
}
