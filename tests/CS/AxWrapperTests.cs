using System.Windows.Forms;
using AxLaserPointerTrackingLib;
using Xunit;

namespace CSharpTests
{
	public class AxWrapperTests
	{
		/// <summary>A wrapper whose control is not attached yet (no handle) refuses its members.</summary>
		[Fact]
		public void MemberBeforeAttachThrows()
		{
			using (var laser = new AxLaserPointerTracking())
				Assert.Throws<AxHost.InvalidActiveXStateException>(() => laser.StartCapture());
		}
	}
}
