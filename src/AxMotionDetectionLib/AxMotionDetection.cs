/*
 * Wraps an ActiveX motion-detection control, identified by the class ID in its attribute, as a
 * Windows Forms host component. AttachInterfaces casts the hosted object to _DMotionDetection and
 * stores it in ocx. MotionLevel, StartCapture, StopCapture and AboutBox forward to ocx and throw
 * InvalidActiveXStateException while it is null. CreateSink connects an event sink to the
 * control's _DMotionDetectionEvents connection point using ocx, so it depends on AttachInterfaces
 * having run first. DetachSink ends that connection through the saved cookie.
 */
using System;
using System.Runtime.InteropServices;
using System.Windows.Forms;
using System.ComponentModel;
namespace AxMotionDetectionLib
{
	[System.ComponentModel.DesignTimeVisibleAttribute(true), System.Windows.Forms.AxHost.ClsidAttribute("{8749cbf8-4ca0-4b61-847f-85bc4a6c4a6b}")]
	public class AxMotionDetection : Stubs.AxHost
	{
		/// <summary>
		/// Null until AttachInterfaces succeeds; each public member checks it before forwarding.
		/// </summary>
		private MotionDetectionLib._DMotionDetection ocx;
		private AxMotionDetectionEventMulticaster eventMulticaster;
		/// <summary>
		/// Kept so DetachSink can disconnect the same connection that CreateSink made.
		/// </summary>
		private System.Windows.Forms.AxHost.ConnectionPointCookie cookie;
		
		public AxMotionDetection() : 
			base("8749cbf8-4ca0-4b61-847f-85bc4a6c4a6b")
		{
			// Registers AboutBox with the base class as the about-box handler.
			this.SetAboutBoxDelegate(new System.Windows.Forms.AxHost.AboutBoxDelegate(this.AboutBox));
		}
		
		[System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden), System.Runtime.InteropServices.DispId(4)]
		public virtual double MotionLevel
		{
			get
			{
				if ((this.ocx == null))
				{
					// The exception names the member and whether a get or a set failed, so the
					// caller can tell which access happened too early.
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MotionLevel", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return this.ocx.MotionLevel;
			}
			set
			{
				if ((this.ocx == null))
				{
					throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MotionLevel", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
				}
				this.ocx.MotionLevel = value;
			}
		}
		
		public virtual void StopCapture()
		{
			if ((this.ocx == null))
			{
				throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("StopCapture", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			this.ocx.StopCapture();
		}
		
		public virtual void StartCapture()
		{
			if ((this.ocx == null))
			{
				throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("StartCapture", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			this.ocx.StartCapture();
		}
		
		public virtual void AboutBox()
		{
			if ((this.ocx == null))
			{
				throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AboutBox", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			this.ocx.AboutBox();
		}
		
		protected override void CreateSink()
		{
			try
			{
				this.eventMulticaster = new AxMotionDetectionEventMulticaster(this);
				// Connects the sink to ocx's _DMotionDetectionEvents connection point; the cookie
				// holds that connection for DetachSink.
				this.cookie = new System.Windows.Forms.AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(MotionDetectionLib._DMotionDetectionEvents));
			}
			catch (System.Exception ex)
			{
				// Debug.Fail reports only in debug builds, so in a release build a failure here is
				// silent and the control runs without an event sink.
				System.Diagnostics.Debug.Fail(ex.ToString());
			}
		}
		
		protected override void DetachSink()
		{
			try
			{
				this.cookie.Disconnect();
			}
			catch (System.Exception ex)
			{
				System.Diagnostics.Debug.Fail(ex.ToString());
			}
		}
		
		protected override void AttachInterfaces()
		{
			try
			{
				// If this cast throws, ocx stays null and every forwarding member throws
				// InvalidActiveXStateException.
				this.ocx = ((MotionDetectionLib._DMotionDetection)(this.GetOcx()));
			}
			catch (System.Exception ex)
			{
				System.Diagnostics.Debug.Fail(ex.ToString());
			}
		}
	}

	/// <summary>
	/// Event sink for the control; the event interface declares no events, so nothing is
	/// forwarded to the parent.
	/// </summary>
	public class AxMotionDetectionEventMulticaster : MotionDetectionLib._DMotionDetectionEvents
	{
		private AxMotionDetection parent;

		public AxMotionDetectionEventMulticaster(AxMotionDetection parent)
		{
			this.parent = parent;
		}
	}
}
