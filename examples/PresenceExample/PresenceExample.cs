// Example for AxPresenceDetection: hosted on a form, it calibrates on the empty scene that the camera
// (the frames in CAMERA_FRAMES) shows first, then prints its readings every 100 ms as a person comes in.
using System;
using System.Windows.Forms;
using AxPresenceDetectionLib;

static class PresenceExample
{
	[STAThread]
	static void Main()
	{
		var form = new Form { Text = "Presence detection" };
		var presence = new AxPresenceDetection();
		form.Controls.Add(presence);
		var timer = new Timer { Interval = 100 };
		int tick = 0;
		form.Load += (s, e) => { presence.StartCapture(); presence.Calibrate(); timer.Start(); };
		timer.Tick += (s, e) =>
		{
			Console.WriteLine("{0,5} ms  active pixels {1,5}  presence {2:F3}  histogram {3:F3}  norm {4:F3}  {5}",
				++tick * timer.Interval, presence.ActivePixels, presence.PresenceMatch, presence.HistogramMatch,
				presence.NormMatch, presence.PresenceMatch > 0.01 ? "someone is there" : "nobody");
			if (tick == 15)
				form.Close();
		};
		form.FormClosed += (s, e) => { timer.Stop(); presence.StopCapture(); };
		Application.Run(form);
	}
}
