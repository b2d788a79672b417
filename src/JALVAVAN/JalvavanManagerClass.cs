namespace JALVAVAN
{
	/// <summary>
	/// The manager implements IEnumerable over the attached devices instead of IJalvavan, so it has
	/// no Open or Tag of its own.
	/// </summary>
	[System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
	[System.Runtime.InteropServices.ComSourceInterfaces("JALVAVAN._IJalvavanManagerEvents\0\0")]
	[System.Runtime.InteropServices.Guid("50484944-4745-5453-3000-000000000002")]
	[System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
	public class JalvavanManagerClass : JALVAVAN.IJalvavanManager, JALVAVAN.JalvavanManager, JALVAVAN._IJalvavanManagerEvents_Event, System.Collections.IEnumerable
	{
		/// <summary>
		/// There is no COM here: the device library's object comes from its ProgId, and its events
		/// come through the event provider built on it, as the runtime does for a COM class.
		/// </summary>
		private readonly object manager;
		private readonly JALVAVAN._IJalvavanManagerEvents_Event events;

		public JalvavanManagerClass()
		{
			manager = Microsoft.VisualBasic.Interaction.CreateObject("JALVAVAN.JalvavanManager");
			events = new _IJalvavanManagerEvents_EventProvider(manager);
		}

		/// <summary>
		/// DispId -4 is the standard COM new-enum member; the custom marshaler turns the returned
		/// IEnumVARIANT into a .NET IEnumerator so foreach works.
		/// </summary>
		[System.Runtime.InteropServices.DispId(-4)]
		[return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.3300.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		public virtual System.Collections.IEnumerator GetEnumerator() { return ((JALVAVAN.IJalvavanManager)manager).GetEnumerator(); }

		/// <summary>
		/// The events of _IJalvavanManagerEvents_Event, hooked up through the connection point by the
		/// event provider.
		/// </summary>
		public virtual event _IJalvavanManagerEvents_OnAttachEventHandler OnAttach { add { events.OnAttach += value; } remove { events.OnAttach -= value; } }
		public virtual event _IJalvavanManagerEvents_OnDetachEventHandler OnDetach { add { events.OnDetach += value; } remove { events.OnDetach -= value; } }
		public virtual event _IJalvavanManagerEvents_OnErrorEventHandler OnError { add { events.OnError += value; } remove { events.OnError -= value; } }
	}
}
