// Stand-in for the motion detection ActiveX control (MotionDetectionLib._DMotionDetection) that
// AxMotionDetection hosts: MotionLevel is how many pixels changed grey level by more than
// Threshold between the last two frames of the stand-in camera.
using System;
using System.Runtime.InteropServices;

namespace Stubs
{
	[Guid("8749cbf8-4ca0-4b61-847f-85bc4a6c4a6b")]
	public class MotionDetection : CameraControl, MotionDetectionLib._DMotionDetection
	{
		/// <summary>How far a pixel's grey level must move to count as motion.</summary>
		private const int Threshold = 25;

		private Frame last;

		public double MotionLevel { get; set; }

		protected override void OnFrame(Frame frame)
		{
			int changed = 0;
			if (last != null && last.Pixels.Length == frame.Pixels.Length)
				for (int i = 0; i < frame.Pixels.Length; i++)
					if (Math.Abs(frame.Grey(i) - last.Grey(i)) > Threshold)
						changed++;
			last = frame;
			MotionLevel = changed;
		}
	}
}
