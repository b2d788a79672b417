using System.Runtime.InteropServices;

namespace BelmeNo
{
	/// <summary>
	/// The .NET events of the __TransImg source interface. The runtime hands each add and remove to
	/// __TransImg_EventProvider, which connects a sink to the control's connection point.
	/// </summary>
	[ComEventInterface(typeof(__TransImg), typeof(__TransImg_EventProvider))]
	[TypeLibType(TypeLibTypeFlags.FHidden)]
	[ComVisible(false)]
	public interface __TransImg_Event
	{
		event __TransImg_MouseDownEventHandler MouseDown;

		event __TransImg_MouseMoveEventHandler MouseMove;

		event __TransImg_MouseUpEventHandler MouseUp;

		event __TransImg_ClickEventHandler Click;

		event __TransImg_DblClickEventHandler DblClick;

		event __TransImg_RightClickEventHandler RightClick;

		event __TransImg_ResizeEventHandler Resize;

		event __TransImg_KeyUpEventHandler KeyUp;

		event __TransImg_KeyDownEventHandler KeyDown;

		event __TransImg_KeyPressEventHandler KeyPress;
	}
}
