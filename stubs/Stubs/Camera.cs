// Stand-in for the camera that the controls capture from: the image files in the folder that the
// CAMERA_FRAMES setting names, taken in name order, one every 100 ms while capturing, starting
// again after the last.
using System;
using System.Drawing;
using System.Drawing.Imaging;
using System.IO;
using System.Linq;
using System.Runtime.InteropServices;
using System.Threading;

namespace Stubs
{
	/// <summary>One camera picture as 32-bit ARGB pixels, row by row.</summary>
	public sealed class Frame
	{
		public readonly int Width, Height;
		public readonly int[] Pixels;

		public Frame(Bitmap bitmap)
		{
			Width = bitmap.Width;
			Height = bitmap.Height;
			Pixels = new int[Width * Height];
			BitmapData data = bitmap.LockBits(new Rectangle(0, 0, Width, Height), ImageLockMode.ReadOnly, PixelFormat.Format32bppArgb);
			for (int y = 0; y < Height; y++)
				Marshal.Copy(data.Scan0 + y * data.Stride, Pixels, y * Width, Width);
			bitmap.UnlockBits(data);
		}

		public int Red(int i) { return (Pixels[i] >> 16) & 255; }
		public int Green(int i) { return (Pixels[i] >> 8) & 255; }
		public int Blue(int i) { return Pixels[i] & 255; }
		public int Grey(int i) { return (Red(i) * 30 + Green(i) * 59 + Blue(i) * 11) / 100; }
	}

	public sealed class Camera
	{
		public const int Interval = 100;
		private static readonly string[] Kinds = { ".png", ".bmp", ".jpg", ".jpeg", ".gif" };

		private Frame[] frames = new Frame[0];
		private int next;
		private Timer timer;

		/// <summary>Raised on a thread pool thread for every frame while capturing.</summary>
		public event Action<Frame> FrameArrived;

		public void Start()
		{
			Stop();
			string folder = Environment.GetEnvironmentVariable("CAMERA_FRAMES");
			if (string.IsNullOrEmpty(folder) || !Directory.Exists(folder))
			{
				Console.Error.WriteLine("camera: CAMERA_FRAMES names no folder of frames");
				return;
			}
			frames = Directory.GetFiles(folder).Where(f => Kinds.Contains(Path.GetExtension(f).ToLowerInvariant()))
				.OrderBy(f => f, StringComparer.Ordinal).Select(f => { using (var b = new Bitmap(f)) return new Frame(b); }).ToArray();
			next = 0;
			if (frames.Length > 0)
				timer = new Timer(_ => Tick(), null, 0, Interval);
		}

		public void Stop()
		{
			Timer t = Interlocked.Exchange(ref timer, null);
			if (t != null)
				using (var done = new ManualResetEvent(false))
					if (t.Dispose(done))
						done.WaitOne();
		}

		private void Tick()
		{
			lock (this)
			{
				Frame frame = frames[next];
				next = (next + 1) % frames.Length;
				FrameArrived?.Invoke(frame);
			}
		}
	}

	/// <summary>What the stand-in camera controls share: capture, the about box, and a reading made
	/// from every frame.</summary>
	public abstract class CameraControl : IDisposable
	{
		protected readonly Camera Camera = new Camera();

		protected CameraControl()
		{
			Camera.FrameArrived += OnFrame;
		}

		protected abstract void OnFrame(Frame frame);

		public virtual void StartCapture() { Camera.Start(); }
		public virtual void StopCapture() { Camera.Stop(); }
		public virtual void AboutBox() { Console.WriteLine(GetType().Name + ": a stand-in control, reading the frames in CAMERA_FRAMES"); }
		public void Dispose() { Camera.Stop(); }
	}
}
