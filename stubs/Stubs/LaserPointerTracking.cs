// Stand-in for the laser pointer tracking control (LaserPointerTrackingLib._DLaserPointerTracking):
// LaserX, LaserY are where the laser dot, the brightest strongly red pixels, is in the stand-in
// camera's frame; CursorX, CursorY are where it stands inside the Bounds rectangle (the whole frame
// until set), as fractions. A frame without a dot leaves the last position.
using System.Runtime.InteropServices;
using LaserPointerTrackingLib;

namespace Stubs
{
	[Guid("bde76b7a-f2e2-47e2-8bd7-837a1559a7ad")]
	public class LaserPointerTracking : CameraControl, _DLaserPointerTracking
	{
		/// <summary>How much red must stand above green and blue for a pixel to be laser red.</summary>
		private const int Redness = 80;
		/// <summary>How far below the reddest pixel a pixel may be and still count as the dot.</summary>
		private const int Spread = 30;

		private volatile int width, height;
		private int? left, right, top, bottom;

		public int LaserX { get; set; }
		public int LaserY { get; set; }
		public float CursorX { get; set; }
		public float CursorY { get; set; }

		public int BoundsLeft { get { return left ?? 0; } set { left = value; } }
		public int BoundsRight { get { return right ?? width; } set { right = value; } }
		public int BoundsTop { get { return top ?? 0; } set { top = value; } }
		public int BoundsBottom { get { return bottom ?? height; } set { bottom = value; } }

		protected override void OnFrame(Frame frame)
		{
			width = frame.Width;
			height = frame.Height;
			int best = 0;
			for (int i = 0; i < frame.Pixels.Length; i++)
				if (frame.Red(i) - System.Math.Max(frame.Green(i), frame.Blue(i)) >= Redness && frame.Red(i) > best)
					best = frame.Red(i);
			if (best == 0)
				return;
			long sumX = 0, sumY = 0, count = 0;
			for (int i = 0; i < frame.Pixels.Length; i++)
				if (frame.Red(i) - System.Math.Max(frame.Green(i), frame.Blue(i)) >= Redness && frame.Red(i) >= best - Spread)
				{
					sumX += i % width;
					sumY += i / width;
					count++;
				}
			LaserX = (int)(sumX / count);
			LaserY = (int)(sumY / count);
			CursorX = Fraction(LaserX, BoundsLeft, BoundsRight);
			CursorY = Fraction(LaserY, BoundsTop, BoundsBottom);
		}

		private static float Fraction(int at, int from, int to)
		{
			return to == from ? 0f : (float)(at - from) / (to - from);
		}
	}
}
