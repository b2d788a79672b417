using System.Drawing;
using System.IO;
using System.Windows.Forms;
using AxBelmeNo;
using Xunit;

namespace CSharpTests
{
	public class TransImgTests
	{
		/// <summary>Point reads the loaded picture in OLE colour order (red is 0x0000FF), a PiSet pixel
		/// reads back, Cls clears the whole picture to the back colour, and outside it Point is -1.</summary>
		[Fact]
		public void PiSetReadsBackAndClsClears()
		{
			string file = Path.GetTempFileName();
			using (var picture = new Bitmap(3, 2))
			{
				picture.SetPixel(1, 0, Color.Red);
				picture.Save(file, System.Drawing.Imaging.ImageFormat.Png);
			}
			using (var form = new Form())
			using (var image = new AxTransImg())
			{
				form.Controls.Add(image);
				form.Show();
				image.URLPicture = file;
				File.Delete(file);
				Assert.Equal(0x0000FF, image.Point(1, 0));
				image.PiSet(2, 1, 0x123456);
				Assert.Equal(0x123456, image.Point(2, 1));
				image.Cls();
				Assert.Equal(new[] { 0xFFFFFF, 0xFFFFFF, -1 }, new[] { image.Point(1, 0), image.Point(2, 1), image.Point(3, 0) });
			}
		}
	}
}
