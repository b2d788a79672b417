// Stand-in for the object tracking control (ObjectTrackingLib._DObjectTracking): the object is the
// pixels of the tracked colour in the camera's frames. Calibrate takes that colour from the middle of
// the next frame; until the first Calibrate, the first frame captured gives it the same way.
using System;
using System.Runtime.InteropServices;

namespace Stubs
{
	[Guid("3B6DD1DD-A143-4C6A-9BD8-B0296161C69C")]
	public class ObjectTrackingStandIn : CameraControl, ObjectTrackingLib._DObjectTracking
	{
		/// <summary>How far each of red, green and blue may stray from the tracked colour.</summary>
		private const int Tolerance = 40;

		private volatile bool calibrate = true;
		private int red, green, blue;

		public short ObjectX { get; set; }
		public short ObjectY { get; set; }
		public short ObjectWidth { get; set; }
		public short ObjectHeight { get; set; }
		/// <summary>Degrees, counter-clockwise from the x axis as seen on screen, -90 to 90.</summary>
		public float ObjectAngle { get; set; }

		public void Calibrate() { calibrate = true; }

		protected override void OnFrame(Frame frame)
		{
			int w = frame.Width, h = frame.Height;
			if (calibrate)
			{
				// The mean colour of the 5 x 5 pixels in the middle.
				int r = 0, g = 0, b = 0;
				for (int y = h / 2 - 2; y <= h / 2 + 2; y++)
					for (int x = w / 2 - 2; x <= w / 2 + 2; x++)
					{
						int i = y * w + x;
						r += frame.Red(i); g += frame.Green(i); b += frame.Blue(i);
					}
				red = r / 25; green = g / 25; blue = b / 25;
				calibrate = false;
			}
			long n = 0, sx = 0, sy = 0, sxx = 0, syy = 0, sxy = 0;
			int left = w, right = -1, top = h, bottom = -1;
			for (int y = 0; y < h; y++)
				for (int x = 0; x < w; x++)
				{
					int i = y * w + x;
					if (Math.Abs(frame.Red(i) - red) > Tolerance || Math.Abs(frame.Green(i) - green) > Tolerance || Math.Abs(frame.Blue(i) - blue) > Tolerance)
						continue;
					n++; sx += x; sy += y; sxx += x * x; syy += y * y; sxy += x * y;
					left = Math.Min(left, x); right = Math.Max(right, x);
					top = Math.Min(top, y); bottom = Math.Max(bottom, y);
				}
			if (n == 0)
			{
				ObjectX = ObjectY = ObjectWidth = ObjectHeight = 0;
				ObjectAngle = 0;
				return;
			}
			double mx = (double)sx / n, my = (double)sy / n;
			double mu20 = (double)sxx / n - mx * mx, mu02 = (double)syy / n - my * my, mu11 = (double)sxy / n - mx * my;
			ObjectX = (short)Math.Round(mx);
			ObjectY = (short)Math.Round(my);
			ObjectWidth = (short)(right - left + 1);
			ObjectHeight = (short)(bottom - top + 1);
			// The axis of least second moment; y runs down the frame, hence -mu11.
			ObjectAngle = (float)(0.5 * Math.Atan2(-2 * mu11, mu20 - mu02) * 180 / Math.PI);
		}
	}
}
