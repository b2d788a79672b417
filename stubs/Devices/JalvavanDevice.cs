// Stand-in for what the device library's devices share (JALVAVAN.IJalvavan) and for its COM
// connection points (UCOMIConnectionPoint), through which a device or the manager raises its
// events to the sinks that the event providers advise. A device is attached when the
// JALVAVAN_DEVICES setting (device types, comma separated) lists its type; its serial number is
// its place in that list, from 1.
using System;
using System.Collections.Generic;
using System.Linq;
using System.Runtime.InteropServices;
using JALVAVAN;

namespace Stubs
{
	public abstract class JalvavanDevice : IJalvavan
	{
		/// <summary>The SCODE that a device reports when it is used while not attached.</summary>
		protected const int NotAttached = unchecked((int)0x80004005);

		/// <summary>The device types that JALVAVAN_DEVICES lists, in order.</summary>
		public static string[] Listed()
		{
			return (Environment.GetEnvironmentVariable("JALVAVAN_DEVICES") ?? "").Split(',').Select(t => t.Trim()).ToArray();
		}

		/// <summary>A device with a serial number is attached; one without waits for Open.</summary>
		protected JalvavanDevice(string type, int serial)
		{
			DeviceType = type;
			SerialNumber = serial;
			IsAttached = serial != 0;
		}

		public string DeviceType { get; }
		public int SerialNumber { get; private set; }
		public object Tag { get; set; }
		public bool IsAttached { get; private set; }
		public float DeviceVersion { get { return GetType().Assembly.GetName().Version.Major; } }
		public string LibraryVersion { get { return typeof(IJalvavan).Assembly.GetName().Version.ToString(); } }

		/// <summary>Attaches the listed device of this type with that serial number (0: the first).
		/// No other program shares the stand-ins, so Locked changes nothing.</summary>
		public void Open(bool Locked, int SerialNumber)
		{
			string[] listed = Listed();
			for (int i = 0; i < listed.Length && !IsAttached; i++)
				if (listed[i] == DeviceType && (SerialNumber == 0 || SerialNumber == i + 1))
				{
					this.SerialNumber = i + 1;
					IsAttached = true;
				}
		}

		/// <summary>The device is gone: it is no longer attached, and tells so through its OnDetach event.</summary>
		public void OnDetach()
		{
			IsAttached = false;
			Detached();
		}

		protected abstract void Detached();
	}

	public sealed class ConnectionPoint<TSink> : UCOMIConnectionPoint where TSink : class
	{
		private const int NoConnection = unchecked((int)0x80040200), CannotConnect = unchecked((int)0x80040202);

		private readonly UCOMIConnectionPointContainer container;
		private readonly Dictionary<int, TSink> sinks = new Dictionary<int, TSink>();
		private int lastCookie;

		/// <summary>Raised with the cookie of each sink advised.</summary>
		public event Action<int> Advised;

		public ConnectionPoint(UCOMIConnectionPointContainer container)
		{
			this.container = container;
		}

		/// <summary>FindConnectionPoint of a container with this one connection point.</summary>
		public UCOMIConnectionPoint Find(Guid riid)
		{
			if (riid != typeof(TSink).GUID)
				throw new COMException("No connection point for " + riid, NoConnection);
			return this;
		}

		public void GetConnectionInterface(out Guid pIID) { pIID = typeof(TSink).GUID; }
		public void GetConnectionPointContainer(out UCOMIConnectionPointContainer ppCPC) { ppCPC = container; }

		/// <summary>E_NOTIMPL, which COM allows here.</summary>
		public void EnumConnections(out UCOMIEnumConnections ppEnum) { throw new NotImplementedException(); }

		public void Advise(object pUnkSink, out int pdwCookie)
		{
			TSink sink = pUnkSink as TSink;
			if (sink == null)
				throw new COMException("The sink is no " + typeof(TSink).Name, CannotConnect);
			lock (sinks)
				sinks.Add(pdwCookie = ++lastCookie, sink);
			Advised?.Invoke(pdwCookie);
		}

		public void Unadvise(int dwCookie)
		{
			lock (sinks)
				if (!sinks.Remove(dwCookie))
					throw new COMException("No connection " + dwCookie, NoConnection);
		}

		/// <summary>Calls every sink advised, or the one of that cookie while it stays advised.</summary>
		public void Raise(Action<TSink> call, int cookie = 0)
		{
			TSink[] now;
			lock (sinks)
				now = sinks.Where(s => cookie == 0 || s.Key == cookie).Select(s => s.Value).ToArray();
			foreach (TSink sink in now)
				call(sink);
		}
	}
}
