using System.Runtime.InteropServices;

namespace BelmeNo
{
	/// <summary>
	/// The class interface: the default interface and the events under one name, with _TransImg's
	/// GUID. CoClass makes "new TransImg()" create a TransImgClass.
	/// </summary>
	[ComImport]
	[Guid("0BBE8DBA-A4E1-11D2-8C74-880DF061F87B")]
	[CoClass(typeof(TransImgClass))]
	public interface TransImg : _TransImg, __TransImg_Event
	{
	}
}
