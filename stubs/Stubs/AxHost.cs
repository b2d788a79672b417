// Stand-in for the ActiveX hosting that Mono's System.Windows.Forms.AxHost lacks on Linux: it makes
// the stand-in control whose [Guid] is the CLSID that the wrapper passes, hands it out through
// GetOcx(), and attaches it (AttachInterfaces, CreateSink) where AxHost would create the control's
// window. It creates no window of its own.
using System;
using System.Linq;
using System.Runtime.InteropServices;

namespace Stubs
{
	public class AxHost : System.Windows.Forms.AxHost
	{
		private readonly object ocx;
		private bool attached;

		protected AxHost(string clsid) : base(clsid)
		{
			Guid guid = new Guid(clsid);
			Type control = typeof(AxHost).Assembly.GetTypes().First(t => t.IsClass && !t.IsAbstract
				&& t.GetCustomAttributes(typeof(GuidAttribute), false).Cast<GuidAttribute>().Any(g => new Guid(g.Value) == guid));
			ocx = Activator.CreateInstance(control);
		}

		public new object GetOcx()
		{
			return ocx;
		}

		protected override void CreateHandle()
		{
			if (attached)
				return;
			attached = true;
			AttachInterfaces();
			CreateSink();
		}

		protected override void Dispose(bool disposing)
		{
			if (disposing && attached)
			{
				attached = false;
				DetachSink();
				(ocx as IDisposable)?.Dispose();
			}
			base.Dispose(disposing);
		}
	}
}
