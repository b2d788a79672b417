// Stand-in for the device library's servo (JALVAVAN.IJalvavanServo, ProgId JALVAVAN.JalvavanServo,
// which JalvavanServoClass creates): it prints each position it is given, and raises its events
// (_IJalvavanServoEvents) through its connection point.
using System;
using System.Runtime.InteropServices;
using JALVAVAN;

namespace Stubs
{
	[ProgId("JALVAVAN.JalvavanServo")]
	public class JalvavanServoStandIn : JalvavanDevice, IJalvavanServo, UCOMIConnectionPointContainer
	{
		public const int Motors = 4;

		private readonly double[] positions = new double[Motors];
		private readonly ConnectionPoint<_IJalvavanServoEvents> events;

		public JalvavanServoStandIn() : this(0) { }

		public JalvavanServoStandIn(int serial) : base("JalvavanServo", serial)
		{
			events = new ConnectionPoint<_IJalvavanServoEvents>(this);
		}

		/// <summary>MotorPosition: a servo that is not attached reports an error instead of moving.</summary>
		public double this[int Index]
		{
			get { return positions[Index]; }
			set
			{
				if (!IsAttached)
				{
					events.Raise(s => s.OnError("JalvavanServo is not attached", NotAttached));
					return;
				}
				positions[Index] = value;
				Console.WriteLine("JalvavanServo {0}: motor {1} position {2}", SerialNumber, Index, value);
			}
		}

		protected override void Detached() { events.Raise(s => s.OnDetach()); }

		public void FindConnectionPoint(ref Guid riid, out UCOMIConnectionPoint ppCP) { ppCP = events.Find(riid); }

		/// <summary>E_NOTIMPL: the event providers look their connection point up by IID.</summary>
		public void EnumConnectionPoints(out UCOMIEnumConnectionPoints ppEnum) { throw new NotImplementedException(); }
	}
}
