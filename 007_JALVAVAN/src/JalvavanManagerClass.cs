namespace JALVAVAN
{
	/// <summary>
	/// The manager implements IEnumerable over the attached devices instead of IJalvavan, so it has
	/// no Open or Tag of its own.
	/// </summary>
	[System.Runtime.InteropServices.ComImport]
	[System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
	[System.Runtime.InteropServices.ComSourceInterfaces("JALVAVAN._IJalvavanManagerEvents\0\0")]
	[System.Runtime.InteropServices.Guid("50484944-4745-5453-3000-000000000002")]
	[System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
	public class JalvavanManagerClass : JALVAVAN.IJalvavanManager, JALVAVAN.JalvavanManager, JALVAVAN._IJalvavanManagerEvents_Event, System.Collections.IEnumerable
	{
		/// <summary>
		/// DispId -4 is the standard COM new-enum member; the custom marshaler turns the returned
		/// IEnumVARIANT into a .NET IEnumerator so foreach works.
		/// </summary>
		[System.Runtime.InteropServices.DispId(-4)]
		[return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.3300.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		public virtual extern System.Collections.IEnumerator GetEnumerator();

		/// <summary>
		/// The events of _IJalvavanManagerEvents_Event, hooked up through the COM connection point.
		/// </summary>
		public virtual extern event _IJalvavanManagerEvents_OnAttachEventHandler OnAttach;
		public virtual extern event _IJalvavanManagerEvents_OnDetachEventHandler OnDetach;
		public virtual extern event _IJalvavanManagerEvents_OnErrorEventHandler OnError;
	}
}
