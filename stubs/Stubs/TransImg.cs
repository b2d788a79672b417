// Stand-in for the TransImg control (BelmeNo, hosted by AxTransImg): a picture loaded from
// URLPicture whose pixels Point reads and PiSet sets. Colours are OLE colours, 0x00BBGGRR.
using System;
using System.Drawing;
using System.Runtime.InteropServices;

namespace Stubs
{
	[Guid("6C09102B-BB86-11D1-A87F-FCA10FDB3241")]
	public class TransImgStandIn : BelmeNo._TransImg, IDisposable
	{
		private Bitmap picture;
		private string url;

		public bool AutoSize { get; set; }
		public uint BackColor { get; set; } = 0x00FFFFFF;
		public BelmeNo.eBorderStyle BorderStyle { get; set; }
		public bool DrawCheckPattern { get; set; }
		public bool Enabled { get; set; } = true;
		/// <summary>With Transparent, the pixels of this colour are see-through.</summary>
		public uint MaskColor { get; set; }
		public bool Transparent { get; set; }
		public stdole.StdPicture MouseIcon { get; set; }
		public VBRUN.MousePointerConstants MousePointer { get; set; }
		public stdole.StdPicture Picture { get; set; }
		public bool Stretch { get; set; }
		public string ToolTipText { get; set; } = "";
		public uint CheckColor { get; set; }
		public bool FlipHoriz { get; set; }
		public bool FlipVert { get; set; }
		public string URLMouseIcon { get; set; } = "";
		public int hDC { get { return 0; } }
		public int hwnd { get { return 0; } }

		/// <summary>A file path or file: URL; setting it loads the picture.</summary>
		public string URLPicture
		{
			get { return url; }
			set
			{
				url = value ?? "";
				string path = Uri.TryCreate(url, UriKind.Absolute, out Uri uri) && uri.IsFile ? uri.LocalPath : url;
				Dispose();
				if (url.Length > 0)
					using (var loaded = new Bitmap(path))
						picture = new Bitmap(loaded);
			}
		}

		/// <summary>The colour at (x, y), or -1 outside the picture.</summary>
		public int Point(int X, int Y)
		{
			return Inside(X, Y) ? ColorTranslator.ToOle(picture.GetPixel(X, Y)) & 0xFFFFFF : -1;
		}

		public void PiSet(int X, int Y, int Color)
		{
			if (Inside(X, Y))
				picture.SetPixel(X, Y, ColorTranslator.FromOle(Color));
		}

		/// <summary>Fills the picture with BackColor.</summary>
		public void Cls()
		{
			if (picture != null)
				using (Graphics g = Graphics.FromImage(picture))
					g.Clear(ColorTranslator.FromOle((int)BackColor));
		}

		private bool Inside(int x, int y)
		{
			return picture != null && x >= 0 && y >= 0 && x < picture.Width && y < picture.Height;
		}

		public void Refresh() { }
		public string Version() { return "stand-in"; }
		public string VBVersion() { return "stand-in"; }
		public void AboutBox() { Console.WriteLine("TransImg: a stand-in control, drawing in memory"); }
		public void Dispose()
		{
			picture?.Dispose();
			picture = null;
		}
	}
}
