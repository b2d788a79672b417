// Example for AxTransImg: hosted on a form, it loads a small picture through URLPicture (a file: URL;
// picture.png beside the program unless a file is named), reads its pixels with Point, sets some with
// PiSet and reads them again, then clears it with Cls. Colours are OLE colours, 0x00BBGGRR.
using System;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using AxBelmeNo;

static class TransImgExample
{
	[STAThread]
	static void Main(string[] args)
	{
		string file = args.Length > 0 ? args[0] : Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "picture.png");
		using (var form = new Form { Text = "TransImg" })
		using (var image = new AxTransImg())
		{
			form.Controls.Add(image);
			form.Show();
			image.URLPicture = new Uri(Path.GetFullPath(file)).AbsoluteUri;
			Action<string> print = title =>
			{
				Console.WriteLine(title);
				for (int y = 0; y < 4; y++)
					Console.WriteLine("  " + string.Join(" ", new[] { 0, 1, 2, 3 }.Select(x => image.Point(x, y).ToString("X6"))));
			};
			print("Point on " + image.URLPicture + ":");
			for (int i = 0; i < 4; i++)
				image.PiSet(i, i, 0x00FFFF);
			print("after PiSet(i, i, 0x00FFFF) on the diagonal (yellow):");
			image.Cls();
			print("after Cls:");
		}
	}
}
