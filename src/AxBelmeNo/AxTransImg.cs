/*
 * Wraps a COM ActiveX control, identified by the CLSID in the ClsidAttribute, as a Windows Forms
 * component. Its properties and methods forward to the control's BelmeNo._TransImg interface,
 * which is held in ocx, and events from the control reach .NET subscribers through one private
 * delegate field per event. Only AttachInterfaces fills ocx. Every public property and method
 * first checks ocx for null and throws InvalidActiveXStateException if it is not set, so none of
 * them works until that call has succeeded. CreateSink connects an AxTransImgEventMulticaster to
 * the control's __TransImg event interface and keeps the cookie, which DetachSink later uses to
 * disconnect it. Colours and pictures are converted between OLE and System.Drawing types on every
 * access, and nothing is cached.
 */
namespace AxBelmeNo
{
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Drawing;
using System.Windows.Forms;
using stdole;
using VBRUN;

/// <summary>
/// DefaultEvent names MouseDownEvent as the event a designer offers first, and
/// DesignTimeVisible(true) lets the control appear at design time. The ClsidAttribute carries the
/// COM class ID of the ActiveX control this wrapper hosts.
/// </summary>
[System.ComponentModel.DefaultEventAttribute("MouseDownEvent")]
[System.ComponentModel.DesignTimeVisibleAttribute(true)]
[System.Windows.Forms.AxHost.ClsidAttribute("{6c09102b-bb86-11d1-a87f-fca10fdb3241}")]
public class AxTransImg : Stubs.AxHost
{
/// <summary>
/// Typed reference to the hosted control. It stays null until AttachInterfaces casts the result of
/// GetOcx, and it also stays null if that cast throws. While it is null, every property and method
/// below throws InvalidActiveXStateException.
/// </summary>
private BelmeNo._TransImg ocx = null;
/// <summary>
/// Created in CreateSink and handed to the connection point as the sink for the control's
/// __TransImg events. It receives this wrapper in its constructor.
/// </summary>
private AxTransImgEventMulticaster eventMulticaster;
/// <summary>
/// Connection handle from CreateSink, which DetachSink disconnects. It stays null if the
/// ConnectionPointCookie constructor in CreateSink threw.
/// </summary>
private System.Windows.Forms.AxHost.ConnectionPointCookie cookie;

/// <summary>
/// Passes the base class the same CLSID as the ClsidAttribute, written without braces.
/// </summary>
public AxTransImg() : 
base("6c09102b-bb86-11d1-a87f-fca10fdb3241")
{
}


/// <summary>
/// DesignerSerializationVisibility.Hidden stops the designer from writing this value into generated
/// code. DispId gives the COM dispatch ID the property maps to. Every property below follows this
/// same pattern of attributes plus a null guard.
/// </summary>
[System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
[System.Runtime.InteropServices.DispIdAttribute(1745027083)]

public virtual bool AutoSize
{
// Guard shared by every accessor and method: while ocx is null, access throws
// InvalidActiveXStateException with the member name and whether it was a get, a set or a method
// call.
get { if ((ocx == null))
{
throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AutoSize", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
}return ocx.AutoSize; }
set { if ((ocx == null))
{
throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AutoSize", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
}ocx.AutoSize = value; }
}

/// <summary>
/// ComAliasName records that the COM property is an unsigned 32-bit OLE colour, which .NET sees as
/// a Color. Only the .NET name carries the Ctl prefix: the value read and written is the control's
/// BackColor.
/// </summary>
[System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
[System.Runtime.InteropServices.ComAliasNameAttribute("System.UInt32")]
[System.Runtime.InteropServices.DispIdAttribute(1745027082)]
public virtual System.Drawing.Color CtlBackColor
{
// GetColorFromOleColor converts the control's OLE colour into a System.Drawing.Color on every
// read.
get { if ((ocx == null))
{
throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CtlBackColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
}return System.Windows.Forms.AxHost.GetColorFromOleColor(ocx.BackColor); }
// The value goes through the reverse conversion, GetOleColorFromColor, before it reaches the
// control.
set { if ((ocx == null))
{
throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CtlBackColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
}ocx.BackColor = System.Windows.Forms.AxHost.GetOleColorFromColor(value); }
}

/// <summary>
/// Passes the control's own BelmeNo.eBorderStyle enum through with no conversion.
/// </summary>
[System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
[System.Runtime.InteropServices.DispIdAttribute(1745027081)]
public virtual BelmeNo.eBorderStyle BorderStyle
{
get { if ((ocx == null))
{
throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("BorderStyle", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
}return ocx.BorderStyle; }
set { if ((ocx == null))
{
throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("BorderStyle", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
}ocx.BorderStyle = value; }
}

[System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
[System.Runtime.InteropServices.DispIdAttribute(1745027080)]
public virtual bool DrawCheckPattern
{
get { if ((ocx == null))
{
throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DrawCheckPattern", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
}return ocx.DrawCheckPattern; }
set { if ((ocx == null))
{
throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DrawCheckPattern", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
}ocx.DrawCheckPattern = value; }
}

/// <summary>
/// Like CtlBackColor, the Ctl prefix exists only on the .NET name; the value read and written is
/// ocx.Enabled.
/// </summary>
[System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
[System.Runtime.InteropServices.DispIdAttribute(1745027079)]
public virtual bool CtlEnabled
{
get { if ((ocx == null))
{
throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CtlEnabled", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
}return ocx.Enabled; }
set { if ((ocx == null))
{
throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CtlEnabled", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
}ocx.Enabled = value; }
}

/// <summary>
/// MaskColor and CheckColor use the same OLE colour conversions as CtlBackColor, in both
/// directions.
/// </summary>
[System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
[System.Runtime.InteropServices.ComAliasNameAttribute("System.UInt32")]
[System.Runtime.InteropServices.DispIdAttribute(1745027078)]
public virtual System.Drawing.Color MaskColor
{
get { if ((ocx == null))
{
throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MaskColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
}return System.Windows.Forms.AxHost.GetColorFromOleColor(ocx.MaskColor); }
set { if ((ocx == null))
{
throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MaskColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
}ocx.MaskColor = System.Windows.Forms.AxHost.GetOleColorFromColor(value); }
}

/// <summary>
/// MouseIcon and Picture are exposed to .NET as System.Drawing.Image, but the control's interface
/// types them as stdole.StdPicture.
/// </summary>
[System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
[System.Runtime.InteropServices.ComAliasNameAttribute("stdole.StdPicture")]
[System.Runtime.InteropServices.DispIdAttribute(1745027077)]
public virtual System.Drawing.Image MouseIcon
{
// GetPictureFromIPicture builds an Image from the control's picture object on each read, so two
// reads give two separate Image objects.
get { if ((ocx == null))
{
throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MouseIcon", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
}return System.Windows.Forms.AxHost.GetPictureFromIPicture(ocx.MouseIcon); }
// GetIPictureFromPicture wraps the Image as an OLE picture object, and the result is cast to
// StdPicture to match the control's interface.
set { if ((ocx == null))
{
throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MouseIcon", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
}ocx.MouseIcon = ((stdole.StdPicture)(System.Windows.Forms.AxHost.GetIPictureFromPicture(value))); }
}

/// <summary>
/// Passes the VBRUN MousePointerConstants enum straight to and from the control.
/// </summary>
[System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
[System.Runtime.InteropServices.DispIdAttribute(1745027076)]
public virtual MousePointerConstants MousePointer
{
get { if ((ocx == null))
{
throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MousePointer", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
}return ocx.MousePointer; }
set { if ((ocx == null))
{
throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MousePointer", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
}ocx.MousePointer = value; }
}

[System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
[System.Runtime.InteropServices.ComAliasNameAttribute("stdole.StdPicture")]
[System.Runtime.InteropServices.DispIdAttribute(1745027075)]
public virtual System.Drawing.Image Picture
{
get { if ((ocx == null))
{
throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Picture", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
}return System.Windows.Forms.AxHost.GetPictureFromIPicture(ocx.Picture); }
set { if ((ocx == null))
{
throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Picture", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
}ocx.Picture = ((stdole.StdPicture)(System.Windows.Forms.AxHost.GetIPictureFromPicture(value))); }
}

[System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
[System.Runtime.InteropServices.DispIdAttribute(1745027074)]
public virtual bool Stretch
{
get { if ((ocx == null))
{
throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Stretch", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
}return ocx.Stretch; }
set { if ((ocx == null))
{
throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Stretch", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
}ocx.Stretch = value; }
}

[System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
[System.Runtime.InteropServices.DispIdAttribute(1745027073)]
public virtual string ToolTipText
{
get { if ((ocx == null))
{
throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ToolTipText", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
}return ocx.ToolTipText; }
set { if ((ocx == null))
{
throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ToolTipText", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
}ocx.ToolTipText = value; }
}

/// <summary>
/// URLPicture and URLMouseIcon are plain strings passed to and from the control unchanged. This
/// wrapper does not check or load them.
/// </summary>
[System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
[System.Runtime.InteropServices.DispIdAttribute(1745027072)]
public virtual string URLPicture
{
get { if ((ocx == null))
{
throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("URLPicture", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
}return ocx.URLPicture; }
set { if ((ocx == null))
{
throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("URLPicture", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
}ocx.URLPicture = value; }
}

[System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
[System.Runtime.InteropServices.ComAliasNameAttribute("System.UInt32")]
[System.Runtime.InteropServices.DispIdAttribute(1745027089)]
public virtual System.Drawing.Color CheckColor
{
get { if ((ocx == null))
{
throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CheckColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
}return System.Windows.Forms.AxHost.GetColorFromOleColor(ocx.CheckColor); }
set { if ((ocx == null))
{
throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CheckColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
}ocx.CheckColor = System.Windows.Forms.AxHost.GetOleColorFromColor(value); }
}

[System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
[System.Runtime.InteropServices.DispIdAttribute(1745027090)]
public virtual bool Transparent
{
get { if ((ocx == null))
{
throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Transparent", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
}return ocx.Transparent; }
set { if ((ocx == null))
{
throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Transparent", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
}ocx.Transparent = value; }
}

/// <summary>
/// hDC and hwnd have getters only, so assigning to them does not compile. Each read asks the
/// control again.
/// </summary>
[System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
[System.Runtime.InteropServices.DispIdAttribute(1745027092)]
public virtual int hDC
{
get { if ((ocx == null))
{
throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("hDC", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
}return ocx.hDC; }
}

/// <summary>
/// Browsable(false) hides hwnd from the property grid. ComAliasName records its COM type as a
/// 32-bit integer.
/// </summary>
[System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
[System.Runtime.InteropServices.ComAliasNameAttribute("System.Int32")]
[System.ComponentModel.Browsable(false)]
[System.Runtime.InteropServices.DispIdAttribute(1745027091)]
public virtual int hwnd
{
get { if ((ocx == null))
{
throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("hwnd", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
}return ocx.hwnd; }
}

[System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
[System.Runtime.InteropServices.DispIdAttribute(1745027096)]
public virtual bool FlipHoriz
{
get { if ((ocx == null))
{
throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FlipHoriz", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
}return ocx.FlipHoriz; }
set { if ((ocx == null))
{
throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FlipHoriz", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
}ocx.FlipHoriz = value; }
}

[System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
[System.Runtime.InteropServices.DispIdAttribute(1745027095)]
public virtual bool FlipVert
{
get { if ((ocx == null))
{
throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FlipVert", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
}return ocx.FlipVert; }
set { if ((ocx == null))
{
throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FlipVert", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
}ocx.FlipVert = value; }
}

[System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
[System.Runtime.InteropServices.DispIdAttribute(1745027094)]
public virtual string URLMouseIcon
{
get { if ((ocx == null))
{
throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("URLMouseIcon", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
}return ocx.URLMouseIcon; }
set { if ((ocx == null))
{
throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("URLMouseIcon", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
}ocx.URLMouseIcon = value; }
}

/// <summary>
/// Each event keeps its subscribers in a private delegate field. Add and remove are marked
/// Synchronized, so they lock on this instance, and two threads subscribing at the same time cannot
/// overwrite each other's combined delegate.
/// </summary>
private __TransImg_KeyPressEventHandler keyPressHandler;
public event __TransImg_KeyPressEventHandler KeyPressEvent
{
[MethodImpl(MethodImplOptions.Synchronized)] add {keyPressHandler += value;}
[MethodImpl(MethodImplOptions.Synchronized)] remove {keyPressHandler -= value;}
}

private __TransImg_KeyDownEventHandler keyDownHandler;
public event __TransImg_KeyDownEventHandler KeyDownEvent
{
[MethodImpl(MethodImplOptions.Synchronized)] add {keyDownHandler += value;}
[MethodImpl(MethodImplOptions.Synchronized)] remove {keyDownHandler -= value;}
}

private __TransImg_KeyUpEventHandler keyUpHandler;
public event __TransImg_KeyUpEventHandler KeyUpEvent
{
[MethodImpl(MethodImplOptions.Synchronized)] add {keyUpHandler += value;}
[MethodImpl(MethodImplOptions.Synchronized)] remove {keyUpHandler -= value;}
}

private __TransImg_ResizeEventHandler resizeHandler;
public event __TransImg_ResizeEventHandler ResizeEvent
{
[MethodImpl(MethodImplOptions.Synchronized)] add {resizeHandler += value;}
[MethodImpl(MethodImplOptions.Synchronized)] remove {resizeHandler -= value;}
}

/// <summary>
/// RightClick, DblClick and ClickEvent carry no data of their own, so they use the plain
/// System.EventHandler and EventArgs.
/// </summary>
private System.EventHandler rightClickHandler;
public event System.EventHandler RightClick
{
[MethodImpl(MethodImplOptions.Synchronized)] add {rightClickHandler += value;}
[MethodImpl(MethodImplOptions.Synchronized)] remove {rightClickHandler -= value;}
}

private System.EventHandler dblClickHandler;
public event System.EventHandler DblClick
{
[MethodImpl(MethodImplOptions.Synchronized)] add {dblClickHandler += value;}
[MethodImpl(MethodImplOptions.Synchronized)] remove {dblClickHandler -= value;}
}

private System.EventHandler clickHandler;
public event System.EventHandler ClickEvent
{
[MethodImpl(MethodImplOptions.Synchronized)] add {clickHandler += value;}
[MethodImpl(MethodImplOptions.Synchronized)] remove {clickHandler -= value;}
}

private __TransImg_MouseUpEventHandler mouseUpHandler;
public event __TransImg_MouseUpEventHandler MouseUpEvent
{
[MethodImpl(MethodImplOptions.Synchronized)] add {mouseUpHandler += value;}
[MethodImpl(MethodImplOptions.Synchronized)] remove {mouseUpHandler -= value;}
}

private __TransImg_MouseMoveEventHandler mouseMoveHandler;
public event __TransImg_MouseMoveEventHandler MouseMoveEvent
{
[MethodImpl(MethodImplOptions.Synchronized)] add {mouseMoveHandler += value;}
[MethodImpl(MethodImplOptions.Synchronized)] remove {mouseMoveHandler -= value;}
}

private __TransImg_MouseDownEventHandler mouseDownHandler;
public event __TransImg_MouseDownEventHandler MouseDownEvent
{
[MethodImpl(MethodImplOptions.Synchronized)] add {mouseDownHandler += value;}
[MethodImpl(MethodImplOptions.Synchronized)] remove {mouseDownHandler -= value;}
}

/// <summary>
/// Each method applies the same null guard as the properties, then forwards the call. Return values
/// come straight from the control.
/// </summary>
public virtual string VBVersion()
{
if ((ocx == null))
{
throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("VBVersion", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
}
return ocx.VBVersion();
}
/// <summary>
/// The Ctl prefix exists only on the .NET name; the call goes to the control's Refresh.
/// </summary>
public virtual void CtlRefresh()
{
if ((ocx == null))
{
throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CtlRefresh", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
}
ocx.Refresh();
}
public virtual string Version()
{
if ((ocx == null))
{
throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Version", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
}
return ocx.Version();
}
/// <summary>
/// x, y and color are passed through unchanged. Nothing here checks their range, so the control
/// decides what happens with out-of-range coordinates or colours.
/// </summary>
public virtual void PiSet(int x, int y, int color)
{
if ((ocx == null))
{
throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PiSet", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
}
ocx.PiSet(x, y, color);
}
/// <summary>
/// Returns the int the control reports for the given x and y, with no conversion to
/// System.Drawing.Color.
/// </summary>
public virtual int Point(int x, int y)
{
if ((ocx == null))
{
throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Point", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
}
return ocx.Point(x, y);
}
public virtual void Cls()
{
if ((ocx == null))
{
throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Cls", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
}
ocx.Cls();
}
public virtual void AboutBox()
{
if ((ocx == null))
{
throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AboutBox", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
}
ocx.AboutBox();
}
/// <summary>
/// Subscribes to the control's __TransImg events. If ocx is null or the connection cannot be made,
/// the exception is discarded, cookie stays unset, and no events from the control reach this sink.
/// </summary>
protected override void CreateSink() {
try {
// The multicaster must exist before the cookie, because the ConnectionPointCookie constructor
// takes it as the sink object.
eventMulticaster = new AxTransImgEventMulticaster(this);
// ConnectionPointCookie finds the connection point for the __TransImg interface on ocx and advises
// the sink on it.
cookie = new System.Windows.Forms.AxHost.ConnectionPointCookie(this.ocx, eventMulticaster, typeof(BelmeNo.__TransImg));
}
catch (System.Exception ) {
}
}
/// <summary>
/// Reverses CreateSink. If cookie was never set, calling Disconnect throws NullReferenceException,
/// which is discarded along with any other error.
/// </summary>
protected override void DetachSink() {
try {
cookie.Disconnect();
}
catch (System.Exception ) {
}
}
/// <summary>
/// Fills ocx by casting GetOcx to the _TransImg interface. A failed cast or any other exception is
/// discarded and ocx keeps its previous value, which is null on the first attempt. In that case
/// every guarded member throws InvalidActiveXStateException.
/// </summary>
protected override void AttachInterfaces() {
try {
ocx = ((BelmeNo._TransImg)(this.GetOcx()));
}
catch (System.Exception ) {
}
}
/// <summary>
/// There is one internal raise method per event. Each invokes all subscribed handlers with the
/// given sender and arguments. If a handler throws, the handlers after it in the delegate are not
/// called and the exception passes to the caller.
/// </summary>
internal void RaiseOnKeyPressEvent(object sender, __TransImg_KeyPressEvent e)
{
// The null check makes a raise with no subscribers do nothing, instead of throwing
// NullReferenceException from invoking a null delegate.
if ((keyPressHandler != null)) {
keyPressHandler(sender, e);
}
}
internal void RaiseOnKeyDownEvent(object sender, __TransImg_KeyDownEvent e)
{
if ((keyDownHandler != null)) {
keyDownHandler(sender, e);
}
}
internal void RaiseOnKeyUpEvent(object sender, __TransImg_KeyUpEvent e)
{
if ((keyUpHandler != null)) {
keyUpHandler(sender, e);
}
}
internal void RaiseOnResizeEvent(object sender, __TransImg_ResizeEvent e)
{
if ((resizeHandler != null)) {
resizeHandler(sender, e);
}
}
/// <summary>
/// The EventArgs passed in is handed to the handlers as it is; the control supplies no data for
/// this event.
/// </summary>
internal void RaiseOnRightClick(object sender, System.EventArgs e)
{
if ((rightClickHandler != null)) {
rightClickHandler(sender, e);
}
}
internal void RaiseOnDblClick(object sender, System.EventArgs e)
{
if ((dblClickHandler != null)) {
dblClickHandler(sender, e);
}
}
internal void RaiseOnClickEvent(object sender, System.EventArgs e)
{
if ((clickHandler != null)) {
clickHandler(sender, e);
}
}
internal void RaiseOnMouseUpEvent(object sender, __TransImg_MouseUpEvent e)
{
if ((mouseUpHandler != null)) {
mouseUpHandler(sender, e);
}
}
internal void RaiseOnMouseMoveEvent(object sender, __TransImg_MouseMoveEvent e)
{
if ((mouseMoveHandler != null)) {
mouseMoveHandler(sender, e);
}
}
/// <summary>
/// MouseDownEvent is also the event named by DefaultEvent on the class.
/// </summary>
internal void RaiseOnMouseDownEvent(object sender, __TransImg_MouseDownEvent e)
{
if ((mouseDownHandler != null)) {
mouseDownHandler(sender, e);
}
}
}
}
