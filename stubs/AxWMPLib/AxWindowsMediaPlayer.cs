// Stand-in for the media player control (AxWMPLib.AxWindowsMediaPlayer) and its transport controls
// (WMPLib.IWMPControls): it keeps the URL, whether it plays and the position, which runs on while it
// plays, and prints play, stop and each seek. It plays no sound.
using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Windows.Forms;

namespace WMPLib
{
	public interface IWMPControls
	{
		void play();
		void stop();
		/// <summary>Seconds from the start of the media.</summary>
		double currentPosition { get; set; }
	}
}

namespace AxWMPLib
{
	public class AxWindowsMediaPlayer : Control, ISupportInitialize
	{
		private readonly Controls transport = new Controls();

		/// <summary>The saved state that the designer hands over; kept, not used.</summary>
		public AxHost.State OcxState { get; set; }

		public string URL
		{
			get { return transport.Url; }
			set { transport.Open(value); }
		}

		public WMPLib.IWMPControls controls { get { return transport; } }

		public void BeginInit() { }
		public void EndInit() { }

		private sealed class Controls : WMPLib.IWMPControls
		{
			private readonly Stopwatch played = new Stopwatch();
			private double position;

			public string Url { get; private set; } = "";

			public void Open(string url)
			{
				played.Reset();
				position = 0;
				Url = url ?? "";
			}

			public void play()
			{
				if (Url.Length == 0 || played.IsRunning)
					return;
				played.Start();
				Console.WriteLine("player: play " + Url + " at " + currentPosition.ToString("0.0") + " s");
			}

			public void stop()
			{
				if (played.IsRunning)
					Console.WriteLine("player: stop at " + currentPosition.ToString("0.0") + " s");
				played.Reset();
				position = 0;
			}

			public double currentPosition
			{
				get { return position + played.Elapsed.TotalSeconds; }
				set
				{
					if (Url.Length == 0)
						return;
					position = Math.Max(0, value);
					if (played.IsRunning)
						played.Restart();
					else
						played.Reset();
					Console.WriteLine("player: seek to " + position.ToString("0.0") + " s");
				}
			}
		}
	}
}
