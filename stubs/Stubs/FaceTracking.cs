// Stand-in for the face tracking ActiveX control (FaceTrackingLib._DFaceTracking) that AxFaceTracking
// hosts: the face is the box around the skin-coloured pixels of each camera frame, present when
// enough of the frame is skin.
using System;
using System.Runtime.InteropServices;

namespace Stubs
{
	[Guid("2f4a2da4-2ad8-443d-b739-8472e31133e0")]
	public class FaceTrackingStandIn : CameraControl, FaceTrackingLib._DFaceTracking
	{
		/// <summary>A face is present when at least one pixel in this many is skin.</summary>
		private const int MinimumShare = 100;

		public short FaceX { get; set; }
		public short FaceY { get; set; }
		public short FaceWidth { get; set; }
		public short FaceHeight { get; set; }
		public bool FacePresent { get; set; }
		public bool DrawFaceRectangles { get; set; }

		/// <summary>The skin rule is fixed, so there is nothing to calibrate.</summary>
		public void Calibrate() { }

		/// <summary>Skin: red leads green and blue, as in the usual RGB skin rule.</summary>
		private static bool IsSkin(int r, int g, int b)
		{
			return r > 95 && g > 40 && b > 20 && r > g && r > b && r - Math.Min(g, b) > 15 && r - g > 15;
		}

		protected override void OnFrame(Frame frame)
		{
			int left = frame.Width, top = frame.Height, right = -1, bottom = -1, count = 0;
			for (int i = 0; i < frame.Pixels.Length; i++)
			{
				if (!IsSkin(frame.Red(i), frame.Green(i), frame.Blue(i)))
					continue;
				int x = i % frame.Width, y = i / frame.Width;
				left = Math.Min(left, x); right = Math.Max(right, x);
				top = Math.Min(top, y); bottom = Math.Max(bottom, y);
				count++;
			}
			bool found = count * MinimumShare >= frame.Pixels.Length;
			if (found)
			{
				FaceX = (short)left;
				FaceY = (short)top;
				FaceWidth = (short)(right - left + 1);
				FaceHeight = (short)(bottom - top + 1);
			}
			FacePresent = found;
		}
	}
}
