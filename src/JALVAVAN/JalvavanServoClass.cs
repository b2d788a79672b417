using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;

#pragma warning disable 1591

namespace JALVAVAN
{
	/// <summary>
	/// JalvavanServo COM Class
	/// </summary>
	[Guid("50484944-4745-5453-3000-000000000004")]
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
	[ClassInterface(ClassInterfaceType.None)]
	[ComSourceInterfaces("JALVAVAN._IJalvavanServoEvents\0\0")]
    public class JalvavanServoClass : JalvavanServo, IJalvavanServo, _IJalvavanServoEvents_Event, IJalvavan
    {
		/// <summary>
		/// There is no COM here: the device library's object comes from its ProgId, and its events
		/// come through the event provider built on it, as the runtime does for a COM class.
		/// </summary>
		private readonly object device;
		private readonly _IJalvavanServoEvents_Event events;

		public JalvavanServoClass()
		{
			device = Microsoft.VisualBasic.Interaction.CreateObject("JALVAVAN.JalvavanServo");
			events = new _IJalvavanServoEvents_EventProvider(device);
		}

		//
		// Metadata methods.
		//

		[DispId(32775)]
		public virtual void Open([In] bool Locked, [Optional] [In] int SerialNumber) { ((IJalvavanServo)device).Open(Locked, SerialNumber); }

		/// <summary>
		/// Restricted in the type library.
		/// </summary>
		[DispId(32776)]
		[TypeLibFunc(TypeLibFuncFlags.FRestricted)]
		public virtual void OnDetach() { ((IJalvavanServo)device).OnDetach(); }

		/// <summary>
		/// MotorPosition, the indexer of IJalvavanServo; Index selects the motor.
		/// </summary>
		[DispId(32752)]
		[IndexerName("MotorPosition")]
		public virtual double this[[In] int Index]
		{
			get { return ((IJalvavanServo)device)[Index]; }
			[param: In]
			set { ((IJalvavanServo)device)[Index] = value; }
		}

		//
		// IJalvavan
		//

		string IJalvavan.DeviceType
		{
			[return: MarshalAs(UnmanagedType.BStr)]
			get { return ((IJalvavan)device).DeviceType; }
		}

		int IJalvavan.SerialNumber
		{
			get { return ((IJalvavan)device).SerialNumber; }
		}

		/// <summary>
		/// Tag is marshaled as a VARIANT both ways.
		/// </summary>
		object IJalvavan.Tag
		{
			[return: MarshalAs(UnmanagedType.Struct)]
			get { return ((IJalvavan)device).Tag; }
			[param: In]
			[param: MarshalAs(UnmanagedType.Struct)]
			set { ((IJalvavan)device).Tag = value; }
		}

		bool IJalvavan.IsAttached
		{
			get { return ((IJalvavan)device).IsAttached; }
		}

		float IJalvavan.DeviceVersion
		{
			get { return ((IJalvavan)device).DeviceVersion; }
		}

		string IJalvavan.LibraryVersion
		{
			[return: MarshalAs(UnmanagedType.BStr)]
			get { return ((IJalvavan)device).LibraryVersion; }
		}

		/// <summary>
		/// Explicit IJalvavan Open; same parameters as the public DispId 32775 method.
		/// </summary>
		void IJalvavan.Open([In] bool Locked, [Optional] [In] int SerialNumber) { ((IJalvavan)device).Open(Locked, SerialNumber); }

		[TypeLibFunc(TypeLibFuncFlags.FRestricted)]
		void IJalvavan.OnDetach() { ((IJalvavan)device).OnDetach(); }

		/// <summary>
		/// The events of _IJalvavanServoEvents_Event, hooked up through the connection point by the
		/// event provider. C# allows no method and event of one name in a class, so the OnDetach
		/// event is implemented explicitly.
		/// </summary>
		event _IJalvavanServoEvents_OnDetachEventHandler _IJalvavanServoEvents_Event.OnDetach { add { events.OnDetach += value; } remove { events.OnDetach -= value; } }
		public virtual event _IJalvavanServoEvents_OnErrorEventHandler OnError { add { events.OnError += value; } remove { events.OnError -= value; } }
	}
}
