/*
 * Builds a single camera frame in a fresh temp folder, points CAMERA_FRAMES at that folder, and
 * hosts the presence control on a shown form. The control is calibrated on the empty scene, then
 * capture is stopped, the frame is redrawn with a person, and capture restarts. Each step pumps
 * window messages until the control's readings change.
 */
using System;
using System.Drawing;
using System.IO;
using System.Threading;
using System.Windows.Forms;
using AxPresenceDetectionLib;
using Xunit;

namespace CSharpTests
{
	public class PresenceDetectionTests
	{
		/// <summary>Draws the one frame of the camera: a two-tone empty scene, or that scene with a dark
		/// 40 x 100 person and a patch only 10 grey levels lighter (too little to count).</summary>
		private static void SaveFrame(string folder, bool person)
		{
			using (var frame = new Bitmap(320, 240))
			using (Graphics g = Graphics.FromImage(frame))
			{
				g.Clear(Color.FromArgb(100, 100, 100));
				g.FillRectangle(new SolidBrush(Color.FromArgb(160, 160, 160)), 160, 0, 160, 240);
				if (person)
				{
					g.FillRectangle(new SolidBrush(Color.FromArgb(20, 20, 20)), 40, 60, 40, 100);
					g.FillRectangle(new SolidBrush(Color.FromArgb(170, 170, 170)), 200, 20, 30, 30);
				}
				frame.Save(Path.Combine(folder, "f0.png"));
			}
		}

		/// <summary>
		/// Runs the message loop until the condition holds or about three seconds pass; a timeout
		/// returns quietly and leaves the failure to the asserts that follow.
		/// </summary>
		private static void Pump(Func<bool> done)
		{
			DateTime deadline = DateTime.Now.AddSeconds(3);
			while (!done() && DateTime.Now < deadline)
			{
				Application.DoEvents();
				Thread.Sleep(10);
			}
		}

		[Fact]
		public void EmptySceneReadsAbsentAndPersonPresent()
		{
			string folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName());
			Directory.CreateDirectory(folder);
			SaveFrame(folder, false);
			Environment.SetEnvironmentVariable("CAMERA_FRAMES", folder);
			var form = new Form();
			var presence = new AxPresenceDetection();
			form.Controls.Add(presence);
			try
			{
				form.Show();
				presence.StartCapture();
				presence.Calibrate();
				Pump(() => presence.NormMatch > 0.999);
				Assert.Equal(0, presence.ActivePixels);
				Assert.Equal(0, presence.PresenceMatch);
				Assert.Equal(1, presence.HistogramMatch, 6);
				Assert.Equal(1, presence.NormMatch, 6);

				presence.StopCapture();
				SaveFrame(folder, true);
				presence.StartCapture();
				Pump(() => presence.ActivePixels > 0);
				// 4000 is the person's 40 x 100 rectangle.
				Assert.Equal(4000, presence.ActivePixels);
				// 76800 is the whole 320 x 240 frame, so the match is about 0.052.
				Assert.Equal(4000 / 76800.0, presence.PresenceMatch, 6);
				Assert.InRange(presence.HistogramMatch, 0.5, 0.99);
				Assert.InRange(presence.NormMatch, 0.5, 0.99);
			}
			finally
			{
				presence.StopCapture();
				form.Close();
				Directory.Delete(folder, true);
			}
		}
	}
}
