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
        ///The KeyPress event of __TransImg, DispId 10.
        /// </summary>
        public void KeyPress(short keyAscii) {
            // A null delegate means no managed handler is attached; the event is ignored rather
            // than raising NullReferenceException inside the COM callback.
            if ((this.m_KeyPressDelegate != null)) {
                this.m_KeyPressDelegate(keyAscii);
            }
        }
        
        /// <summary>
        ///The KeyDown event of __TransImg, DispId 9.
        /// </summary>
        public void KeyDown(short keyCode, short shift) {
            if ((this.m_KeyDownDelegate != null)) {
                this.m_KeyDownDelegate(keyCode, shift);
            }
        }
        
        /// <summary>
        ///The KeyUp event of __TransImg, DispId 8.
        /// </summary>
        public void KeyUp(short keyCode, short shift) {
            if ((this.m_KeyUpDelegate != null)) {
                this.m_KeyUpDelegate(keyCode, shift);
            }
        }
        
        /// <summary>
        ///The Resize event of __TransImg, DispId 7.
        /// </summary>
        public void Resize(int width, int height) {
            // The two ints go to the handler exactly as the control sent them.
            if ((this.m_ResizeDelegate != null)) {
                this.m_ResizeDelegate(width, height);
            }
        }
        
        /// <summary>
        ///The RightClick event of __TransImg, DispId 6.
        /// </summary>
        public void RightClick() {
            if ((this.m_RightClickDelegate != null)) {
                this.m_RightClickDelegate();
            }
        }
        
        /// <summary>
        ///The DblClick event of __TransImg, DispId 5.
        /// </summary>
        public void DblClick() {
            if ((this.m_DblClickDelegate != null)) {
                this.m_DblClickDelegate();
            }
        }
        
        /// <summary>
        ///The Click event of __TransImg, DispId 4.
        /// </summary>
        public void Click() {
            if ((this.m_ClickDelegate != null)) {
                this.m_ClickDelegate();
            }
        }
        
        /// <summary>
        ///The MouseUp event of __TransImg, DispId 3.
        /// </summary>
        public void MouseUp(short button, short shift, float x, float y) {
            // Both shorts are passed on unchanged, as are both floats for the position, with no
            // conversion here.
            if ((this.m_MouseUpDelegate != null)) {
                this.m_MouseUpDelegate(button, shift, x, y);
            }
        }
        
        /// <summary>
        ///The MouseMove event of __TransImg, DispId 2.
        /// </summary>
        public void MouseMove(short button, short shift, float x, float y) {
            if ((this.m_MouseMoveDelegate != null)) {
                this.m_MouseMoveDelegate(button, shift, x, y);
            }
        }
        
        /// <summary>
        ///The MouseDown event of __TransImg, DispId 1.
        /// </summary>
        public void MouseDown(short button, short shift, float x, float y) {
            if ((this.m_MouseDownDelegate != null)) {
                this.m_MouseDownDelegate(button, shift, x, y);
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
}
