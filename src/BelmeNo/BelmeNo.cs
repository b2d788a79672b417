namespace BelmeNo {
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// Sink object that COM calls back on; it implements __TransImg so the control's events reach
    /// managed delegates. ClassInterface None keeps COM from exposing an extra class interface
    /// beside the sink interface.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    internal sealed class __TransImg_SinkHelper : __TransImg {
        
        /// <summary>
        ///The KeyPressDelegate is the event handler for the KeyPress event.
        /// </summary>
        public __TransImg_KeyPressEventHandler m_KeyPressDelegate;
        
        /// <summary>
        ///The KeyDownDelegate is the event handler for the KeyDown event.
        /// </summary>
        public __TransImg_KeyDownEventHandler m_KeyDownDelegate;
        
        /// <summary>
        ///The KeyUpDelegate is the event handler for the KeyUp event.
        /// </summary>
        public __TransImg_KeyUpEventHandler m_KeyUpDelegate;
        
        /// <summary>
        ///The ResizeDelegate is the event handler for the Resize event.
        /// </summary>
        public __TransImg_ResizeEventHandler m_ResizeDelegate;
        
        /// <summary>
        ///The RightClickDelegate is the event handler for the RightClick event.
        /// </summary>
        public __TransImg_RightClickEventHandler m_RightClickDelegate;
        
        /// <summary>
        ///The DblClickDelegate is the event handler for the DblClick event.
        /// </summary>
        public __TransImg_DblClickEventHandler m_DblClickDelegate;
        
        /// <summary>
        ///The ClickDelegate is the event handler for the Click event.
        /// </summary>
        public __TransImg_ClickEventHandler m_ClickDelegate;
        
        /// <summary>
        ///The MouseUpDelegate is the event handler for the MouseUp event.
        /// </summary>
        public __TransImg_MouseUpEventHandler m_MouseUpDelegate;
        
        /// <summary>
        ///The MouseMoveDelegate is the event handler for the MouseMove event.
        /// </summary>
        public __TransImg_MouseMoveEventHandler m_MouseMoveDelegate;
        
        /// <summary>
        ///The MouseDownDelegate is the event handler for the MouseDown event.
        /// </summary>
        public __TransImg_MouseDownEventHandler m_MouseDownDelegate;
        
        /// <summary>
        ///The m_dwCookie variable stores the connection cookie for the connection point.
        /// </summary>
        public int m_dwCookie;
        
        /// <summary>
        ///The 1st member of the VTable.
        /// </summary>
        public void KeyPress(short a) {
            // A null delegate means no managed handler is attached; the event is ignored rather
            // than raising NullReferenceException inside the COM callback.
            if ((this.m_KeyPressDelegate != null)) {
                this.m_KeyPressDelegate(a);
            }
        }
        
        /// <summary>
        ///The 2nd member of the VTable.
        /// </summary>
        public void KeyDown(short a, short b) {
            if ((this.m_KeyDownDelegate != null)) {
                this.m_KeyDownDelegate(a, b);
            }
        }
        
        /// <summary>
        ///The 3rd member of the VTable.
        /// </summary>
        public void KeyUp(short a, short b) {
            if ((this.m_KeyUpDelegate != null)) {
                this.m_KeyUpDelegate(a, b);
            }
        }
        
        /// <summary>
        ///The 4th member of the VTable.
        /// </summary>
        public void Resize(int a, int b) {
            // The two ints go to the handler exactly as the control sent them.
            if ((this.m_ResizeDelegate != null)) {
                this.m_ResizeDelegate(a, b);
            }
        }
        
        /// <summary>
        ///The 5th member of the VTable.
        /// </summary>
        public void RightClick() {
            if ((this.m_RightClickDelegate != null)) {
                this.m_RightClickDelegate();
            }
        }
        
        /// <summary>
        ///The 6th member of the VTable.
        /// </summary>
        public void DblClick() {
            if ((this.m_DblClickDelegate != null)) {
                this.m_DblClickDelegate();
            }
        }
        
        /// <summary>
        ///The 7th member of the VTable.
        /// </summary>
        public void Click() {
            if ((this.m_ClickDelegate != null)) {
                this.m_ClickDelegate();
            }
        }
        
        /// <summary>
        ///The 8th member of the VTable.
        /// </summary>
        public void MouseUp(short a, short b, float c, float d) {
            // Both shorts are passed on unchanged, as are both floats for the position, with no
            // conversion here.
            if ((this.m_MouseUpDelegate != null)) {
                this.m_MouseUpDelegate(a, b, c, d);
            }
        }
        
        /// <summary>
        ///The 9th member of the VTable.
        /// </summary>
        public void MouseMove(short a, short b, float c, float d) {
            if ((this.m_MouseMoveDelegate != null)) {
                this.m_MouseMoveDelegate(a, b, c, d);
            }
        }
        
        /// <summary>
        ///The 10th member of the VTable.
        /// </summary>
        public void MouseDown(short a, short b, float c, float d) {
            if ((this.m_MouseDownDelegate != null)) {
                this.m_MouseDownDelegate(a, b, c, d);
            }
        }
        
        /// <summary>
        /// Cookie zero means no connection point is registered yet; every delegate starts null so
        /// events arriving before a handler is attached are dropped.
        /// </summary>
        internal __TransImg_SinkHelper() {
            this.m_dwCookie = 0;
            this.m_KeyPressDelegate = null;
            this.m_KeyDownDelegate = null;
            this.m_KeyUpDelegate = null;
            this.m_ResizeDelegate = null;
            this.m_RightClickDelegate = null;
            this.m_DblClickDelegate = null;
            this.m_ClickDelegate = null;
            this.m_MouseUpDelegate = null;
            this.m_MouseMoveDelegate = null;
            this.m_MouseDownDelegate = null;
        }
    }
    
    
    /// <summary>
    /// The string names the COM source interface; its trailing double NUL terminates the interface
    /// list, so removing it breaks event connection to __TransImg_Event.
    /// </summary>
    [ComSourceInterfaces("BelmeNo.__TransImg\0\0")]
    [TypeLibType(((short)(32)))]
    [ClassInterface(((short)(0)))]
    [Guid("6C09102B-BB86-11D1-A87F-FCA10FDB3241")]
    [ComImport()]
    public class TransImgClass : _TransImg, TransImg, __TransImg_Event {
        
        /// <summary>
        /// InternalCall with extern means the runtime dispatches these calls to the COM object; the
        /// methods have no managed body.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6003000C)]
        public virtual extern void AboutBox();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6003000D)]
        public virtual extern void Cls();
        
        /// <summary>
        /// Point reads a pixel at X, Y and PiSet writes one; coordinate ranges and color encoding
        /// are whatever the control accepts, and none are checked here.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6003000E)]
        public virtual extern int Point([In()] int X, [In()] int Y);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6003000F)]
        public virtual extern void PiSet([In()] int X, [In()] int Y, [In()] int Color);
        
        /// <summary>
        /// The BStr return is marshalled from a COM BSTR into a managed string.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60030010)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string Version();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60030015)]
        public virtual extern void Refresh();
        
        /// <summary>
        /// The DispIds must match the control's type library; a changed value calls a different
        /// method or fails at run time. TypeLibFunc 64 marks this member hidden in the type
        /// library.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60030019)]
        [TypeLibFunc(((short)(64)))]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string VBVersion();
        
        /// <summary>
        /// The properties of _TransImg, with its DispIds; like the methods they have no managed body.
        /// </summary>
        [DispId(0x6803000B)]
        public virtual extern bool AutoSize { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x6803000B)] get; [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x6803000B)] [param: In()] set; }
        
        [DispId(0x6803000A)]
        [ComAliasName("stdole.OLE_COLOR")]
        public virtual extern uint BackColor { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x6803000A)] [return: ComAliasName("stdole.OLE_COLOR")] get; [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x6803000A)] [param: In()] [param: ComAliasName("stdole.OLE_COLOR")] set; }
        
        [DispId(0x68030009)]
        public virtual extern eBorderStyle BorderStyle { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x68030009)] get; [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x68030009)] [param: In()] set; }
        
        [DispId(0x68030008)]
        public virtual extern bool DrawCheckPattern { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x68030008)] get; [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x68030008)] [param: In()] set; }
        
        [DispId(0x68030007)]
        public virtual extern bool Enabled { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x68030007)] get; [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x68030007)] [param: In()] set; }
        
        [DispId(0x68030006)]
        [ComAliasName("stdole.OLE_COLOR")]
        public virtual extern uint MaskColor { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x68030006)] [return: ComAliasName("stdole.OLE_COLOR")] get; [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x68030006)] [param: In()] [param: ComAliasName("stdole.OLE_COLOR")] set; }
        
        [DispId(0x68030005)]
        public virtual extern stdole.StdPicture MouseIcon { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x68030005)] [return: MarshalAs(UnmanagedType.Interface)] get; [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x68030005)] [param: In()] [param: MarshalAs(UnmanagedType.Interface)] set; }
        
        [DispId(0x68030004)]
        public virtual extern VBRUN.MousePointerConstants MousePointer { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x68030004)] get; [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x68030004)] [param: In()] set; }
        
        [DispId(0x68030003)]
        public virtual extern stdole.StdPicture Picture { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x68030003)] [return: MarshalAs(UnmanagedType.Interface)] get; [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x68030003)] [param: In()] [param: MarshalAs(UnmanagedType.Interface)] set; }
        
        [DispId(0x68030002)]
        public virtual extern bool Stretch { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x68030002)] get; [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x68030002)] [param: In()] set; }
        
        [DispId(0x68030001)]
        public virtual extern string ToolTipText { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x68030001)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x68030001)] [param: In()] [param: MarshalAs(UnmanagedType.BStr)] set; }
        
        [DispId(0x68030000)]
        public virtual extern string URLPicture { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x68030000)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x68030000)] [param: In()] [param: MarshalAs(UnmanagedType.BStr)] set; }
        
        [DispId(0x68030011)]
        [ComAliasName("stdole.OLE_COLOR")]
        public virtual extern uint CheckColor { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x68030011)] [return: ComAliasName("stdole.OLE_COLOR")] get; [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x68030011)] [param: In()] [param: ComAliasName("stdole.OLE_COLOR")] set; }
        
        [DispId(0x68030012)]
        public virtual extern bool Transparent { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x68030012)] get; [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x68030012)] [param: In()] set; }
        
        [DispId(0x68030014)]
        public virtual extern int hDC { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x68030014)] get; }
        
        [DispId(0x68030013)]
        public virtual extern int hwnd { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x68030013)] get; }
        
        [DispId(0x68030018)]
        public virtual extern bool FlipHoriz { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x68030018)] get; [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x68030018)] [param: In()] set; }
        
        [DispId(0x68030017)]
        public virtual extern bool FlipVert { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x68030017)] get; [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x68030017)] [param: In()] set; }
        
        [DispId(0x68030016)]
        public virtual extern string URLMouseIcon { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x68030016)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x68030016)] [param: In()] [param: MarshalAs(UnmanagedType.BStr)] set; }
        
        /// <summary>
        /// The events of __TransImg_Event; the runtime routes add and remove to __TransImg_EventProvider.
        /// </summary>
        [method: MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern event __TransImg_MouseDownEventHandler MouseDown;
        
        [method: MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern event __TransImg_MouseMoveEventHandler MouseMove;
        
        [method: MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern event __TransImg_MouseUpEventHandler MouseUp;
        
        [method: MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern event __TransImg_ClickEventHandler Click;
        
        [method: MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern event __TransImg_DblClickEventHandler DblClick;
        
        [method: MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern event __TransImg_RightClickEventHandler RightClick;
        
        [method: MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern event __TransImg_ResizeEventHandler Resize;
        
        [method: MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern event __TransImg_KeyUpEventHandler KeyUp;
        
        [method: MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern event __TransImg_KeyDownEventHandler KeyDown;
        
        [method: MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern event __TransImg_KeyPressEventHandler KeyPress;
    }
}
