// Stand-in for the presence detection control (PresenceDetectionLib, hosted by AxPresenceDetection):
// Calibrate keeps the camera's current frame as the empty scene, and every frame is compared with it.
using System;
using System.Runtime.InteropServices;

namespace Stubs
{
	[Guid("6413A551-2209-4C5E-8663-858312639572")]
	public class PresenceDetectionStandIn : CameraControl, PresenceDetectionLib._DPresenceDetection
	{
		/// <summary>Grey levels further apart than this make a pixel active.</summary>
		public const int Threshold = 25;

		private Frame empty, current;
		private bool calibrating;

		public uint PresentImage { get; set; }
		public uint AbsentImage { get; set; }
		public bool UseMask { get; set; }
		/// <summary>The share of the pixels (0 to 1) that differ from the empty scene.</summary>
		public double PresenceMatch { get; set; }
		public int ActivePixels { get; set; }
		/// <summary>Overlap of the grey level histograms of the frame and the empty scene (0 to 1).</summary>
		public double HistogramMatch { get; set; }
		/// <summary>Normalised correlation of the grey levels of the frame and the empty scene (-1 to 1).</summary>
		public double NormMatch { get; set; }

		/// <summary>Keeps the current frame as the empty scene; before the first frame, the next one.</summary>
		public void Calibrate()
		{
			lock (this)
			{
				if (current == null)
					calibrating = true;
				else
					Compare(empty = current);
			}
		}

		protected override void OnFrame(Frame frame)
		{
			lock (this)
			{
				current = frame;
				if (calibrating)
				{
					calibrating = false;
					empty = frame;
				}
				if (empty != null)
					Compare(frame);
			}
		}

		private void Compare(Frame frame)
		{
			int n = Math.Min(frame.Pixels.Length, empty.Pixels.Length), active = 0;
			int[] histogram = new int[256], emptyHistogram = new int[256];
			double sa = 0, sb = 0, sab = 0, saa = 0, sbb = 0;
			for (int i = 0; i < n; i++)
			{
				int a = frame.Grey(i), b = empty.Grey(i);
				if (Math.Abs(a - b) > Threshold)
					active++;
				histogram[a]++;
				emptyHistogram[b]++;
				sa += a; sb += b; sab += (double)a * b; saa += (double)a * a; sbb += (double)b * b;
			}
			int overlap = 0;
			for (int g = 0; g < 256; g++)
				overlap += Math.Min(histogram[g], emptyHistogram[g]);
			double spread = Math.Sqrt((saa - sa * sa / n) * (sbb - sb * sb / n));
			ActivePixels = active;
			PresenceMatch = (double)active / n;
			HistogramMatch = (double)overlap / n;
			NormMatch = spread > 0 ? (sab - sa * sb / n) / spread : active == 0 ? 1 : 0;
		}
	}
}
