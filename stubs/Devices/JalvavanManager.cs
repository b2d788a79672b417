// Stand-in for the device library's manager (JALVAVAN.IJalvavanManager, ProgId
// JALVAVAN.JalvavanManager, which JalvavanManagerClass creates): it holds a stand-in device for
// each servo and interface kit that JALVAVAN_DEVICES lists, enumerates them, and tells each sink
// advised on its connection point (_IJalvavanManagerEvents) of every one of them.
using System.Collections;
using System.Collections.Generic;
using System.Runtime.InteropServices;
using System.Threading.Tasks;
using JALVAVAN;

namespace Stubs
{
	[ProgId("JALVAVAN.JalvavanManager")]
	public class JalvavanManagerStandIn : IJalvavanManager, UCOMIConnectionPointContainer
	{
		/// <summary>How long after a sink is advised it hears of the devices, as the library tells of
		/// its devices from its own thread once it has found them.</summary>
		public const int Finding = 100;

		private readonly List<IJalvavan> devices = new List<IJalvavan>();
		private readonly ConnectionPoint<_IJalvavanManagerEvents> events;

		public JalvavanManagerStandIn()
		{
			string[] listed = JalvavanDevice.Listed();
			for (int i = 0; i < listed.Length; i++)
				if (listed[i] == "JalvavanServo")
					devices.Add(new JalvavanServoStandIn(i + 1));
				else if (listed[i] == "JalvavanInterfaceKit")
					devices.Add(new JalvavanInterfaceKitStandIn(i + 1));
			events = new ConnectionPoint<_IJalvavanManagerEvents>(this);
			events.Advised += cookie => Task.Delay(Finding).ContinueWith(_ =>
				events.Raise(sink => devices.ForEach(sink.OnAttach), cookie));
		}

		public IEnumerator GetEnumerator() { return devices.GetEnumerator(); }

		public void FindConnectionPoint(ref System.Guid riid, out UCOMIConnectionPoint ppCP) { ppCP = events.Find(riid); }

		/// <summary>E_NOTIMPL: the event providers look their connection point up by IID.</summary>
		public void EnumConnectionPoints(out UCOMIEnumConnectionPoints ppEnum) { throw new System.NotImplementedException(); }
	}
}
