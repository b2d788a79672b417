// Stand-in for the device library's interface kit (JALVAVAN.JalvavanInterfaceKit, device type
// JalvavanInterfaceKit) that the manager hands out: eight outputs, printing each output that
// changes; nothing is wired to its inputs and sensors.
using System;
using JALVAVAN;

namespace Stubs
{
	public class JalvavanInterfaceKitStandIn : JalvavanDevice, JalvavanInterfaceKit
	{
		public const int Outputs = 8, Sensors = 8;

		private readonly bool[] outputs = new bool[Outputs];
		private readonly int[] minimum = new int[Sensors], maximum = new int[Sensors], trigger = new int[Sensors];

		public JalvavanInterfaceKitStandIn(int serial) : base("JalvavanInterfaceKit", serial) { }

		public event _IJalvavanInterfaceKitEvents_OnDetachEventHandler OnDetach;
		public event _IJalvavanInterfaceKitEvents_OnErrorEventHandler OnError;
		public event _IJalvavanInterfaceKitEvents_OnInputChangeEventHandler OnInputChange;
		public event _IJalvavanInterfaceKitEvents_OnSensorChangeEventHandler OnSensorChange;

		public int NumOutputs { get { return Outputs; } }

		/// <summary>OutputState: a kit that is not attached reports an error instead of switching.</summary>
		public bool this[int Index]
		{
			get { return outputs[Index]; }
			set
			{
				if (!IsAttached)
					OnError?.Invoke("JalvavanInterfaceKit is not attached", NotAttached);
				else if (outputs[Index] != value)
				{
					outputs[Index] = value;
					Console.WriteLine("JalvavanInterfaceKit {0}: output {1} {2}", SerialNumber, Index, value ? "on" : "off");
				}
			}
		}

		public bool get_InputState(int Index) { return false; }
		public int get_SensorRawValue(int Index) { return 0; }
		public int get_SensorValue(int Index) { return 0; }
		public int get_SensorNormalizeMinimum(int Index) { return minimum[Index]; }
		public void set_SensorNormalizeMinimum(int Index, int pVal) { minimum[Index] = pVal; }
		public int get_SensorNormalizeMaximum(int Index) { return maximum[Index]; }
		public void set_SensorNormalizeMaximum(int Index, int pVal) { maximum[Index] = pVal; }
		public int get_SensorChangeTrigger(int Index) { return trigger[Index]; }
		public void set_SensorChangeTrigger(int Index, int pVal) { trigger[Index] = pVal; }

		protected override void Detached() { OnDetach?.Invoke(); }
	}
}
