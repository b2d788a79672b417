using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;

#pragma warning disable 1591

namespace JALVAVAN
{
	/// <summary>
	/// Event ids here must match the library's source interface, since dispatch is by DispId.
	/// </summary>
	[Guid("50484944-4745-5453-2000-00000000000F")]
	[TypeLibType(4096)]
	[InterfaceType(2)]
	[ComVisible(false)]
	[ComImport()]
    public interface _IJalvavanWeightSensorEvents
    {
		[DispId(1)]
		void OnDetach();

		[DispId(2)]
		void OnError([In][MarshalAs(UnmanagedType.BStr)] string Description, [In] int SCODE);

		/// <summary>
		/// Weight arrives as a 32-bit integer, unlike the double accelerations.
		/// </summary>
		[DispId(3)]
		void OnWeightChange([In] int Index, [In] Int32 Weight);
    }
}
