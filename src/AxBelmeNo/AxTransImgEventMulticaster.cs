/*
 * Turns each event the TransImg control fires into a call on its AxTransImg wrapper. The control
 * calls a method here, which packs the arguments into a fresh event object and passes it to the
 * wrapper's matching internal Raise method. The wrapper is given as sender, so subscribers never
 * see this sink. The only state is the parent reference, fixed at construction.
 */
namespace AxBelmeNo
{
/// <summary>
/// The sink that AxTransImg.CreateSink connects to the control: each __TransImg event is packed into
/// its event class, or plain EventArgs, and raised on the wrapper with the wrapper as sender.
/// </summary>
[System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
public class AxTransImgEventMulticaster : BelmeNo.__TransImg {
/// <summary>
/// Set once by the constructor and not checked for null afterwards.
/// </summary>
private AxTransImg parent;
public AxTransImgEventMulticaster(AxTransImg parent) {
this.parent = parent;
}
/// <summary>
/// Each call builds a new event object, so handlers of separate key presses never share one.
/// </summary>
public virtual void KeyPress(short keyAscii) {
__TransImg_KeyPressEvent keypressEvent = new __TransImg_KeyPressEvent(keyAscii);
this.parent.RaiseOnKeyPressEvent(this.parent, keypressEvent);
}
public virtual void KeyDown(short keyCode, short shift) {
__TransImg_KeyDownEvent keydownEvent = new __TransImg_KeyDownEvent(keyCode, shift);
this.parent.RaiseOnKeyDownEvent(this.parent, keydownEvent);
}
public virtual void KeyUp(short keyCode, short shift) {
__TransImg_KeyUpEvent keyupEvent = new __TransImg_KeyUpEvent(keyCode, shift);
this.parent.RaiseOnKeyUpEvent(this.parent, keyupEvent);
}
public virtual void Resize(int width, int height) {
__TransImg_ResizeEvent resizeEvent = new __TransImg_ResizeEvent(width, height);
this.parent.RaiseOnResizeEvent(this.parent, resizeEvent);
}
/// <summary>
/// RightClick, DblClick and Click carry no arguments, so they pass a plain EventArgs.
/// </summary>
public virtual void RightClick() {
System.EventArgs rightclickEvent = new System.EventArgs();
this.parent.RaiseOnRightClick(this.parent, rightclickEvent);
}
public virtual void DblClick() {
System.EventArgs dblclickEvent = new System.EventArgs();
this.parent.RaiseOnDblClick(this.parent, dblclickEvent);
}
public virtual void Click() {
System.EventArgs clickEvent = new System.EventArgs();
this.parent.RaiseOnClickEvent(this.parent, clickEvent);
}
/// <summary>
/// Button, shift and the float coordinates pass through as the control sends them, without
/// conversion.
/// </summary>
public virtual void MouseUp(short button, short shift, float x, float y) {
__TransImg_MouseUpEvent mouseupEvent = new __TransImg_MouseUpEvent(button, shift, x, y);
this.parent.RaiseOnMouseUpEvent(this.parent, mouseupEvent);
}
public virtual void MouseMove(short button, short shift, float x, float y) {
__TransImg_MouseMoveEvent mousemoveEvent = new __TransImg_MouseMoveEvent(button, shift, x, y);
this.parent.RaiseOnMouseMoveEvent(this.parent, mousemoveEvent);
}
public virtual void MouseDown(short button, short shift, float x, float y) {
__TransImg_MouseDownEvent mousedownEvent = new __TransImg_MouseDownEvent(button, shift, x, y);
this.parent.RaiseOnMouseDownEvent(this.parent, mousedownEvent);
}
}
}
