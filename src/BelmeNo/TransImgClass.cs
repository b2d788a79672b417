/*
 * Declares the COM class behind the TransImg control so the runtime can create it and dispatch to
 * it. Every method, property accessor and event is extern with InternalCall and has no managed
 * body. ClassInterfaceType.None stops the runtime from generating a class interface, so the
 * members are reached through _TransImg, TransImg and __TransImg_Event, which the class lists as
 * implemented. Methods carry DispIds of the form 0x6003xxxx and properties 0x6803xxxx, the
 * hexadecimal forms of the decimal DispIds in TransImg___v2; for example, 0x6803000B is
 * 1745027083, the AutoSize DispId there. TypeLibTypeFlags.FControl marks the type as a control.
 */
namespace BelmeNo {
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// The string names the COM source interface; its trailing double NUL terminates the interface
    /// list, so removing it breaks event connection to __TransImg_Event.
    /// </summary>
    [ComSourceInterfaces("BelmeNo.__TransImg\0\0")]
    [TypeLibType(TypeLibTypeFlags.FControl)]
    [ClassInterface(ClassInterfaceType.None)]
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
        
        /// <summary>
        /// Cls takes no arguments and returns nothing, so a failure surfaces only as an exception
        /// from the COM call.
        /// </summary>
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
        
        /// <summary>
        /// PiSet returns nothing; a write can be checked by reading the same X, Y back through
        /// Point.
        /// </summary>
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
        
        /// <summary>
        /// 0x60030015 equals 1610809365, the same Refresh DispId used in TransImg___v2 and
        /// TransImg___v3.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60030015)]
        public virtual extern void Refresh();
        
        /// <summary>
        /// The DispIds must match the control's type library; a changed value calls a different
        /// method or fails at run time. TypeLibFuncFlags.FHidden marks this member hidden in the
        /// type library.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60030019)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string VBVersion();
        
        /// <summary>
        /// The properties of _TransImg, with its DispIds; like the methods they have no managed body.
        /// </summary>
        [DispId(0x6803000B)]
        public virtual extern bool AutoSize { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x6803000B)] get; [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x6803000B)] [param: In()] set; }
        
        /// <summary>
        /// ComAliasName only records the stdole.OLE_COLOR type name for tools; the value itself
        /// crosses as a plain uint.
        /// </summary>
        [DispId(0x6803000A)]
        [ComAliasName("stdole.OLE_COLOR")]
        public virtual extern uint BackColor { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x6803000A)] [return: ComAliasName("stdole.OLE_COLOR")] get; [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x6803000A)] [param: In()] [param: ComAliasName("stdole.OLE_COLOR")] set; }
        
        /// <summary>
        /// eBorderStyle crosses as its underlying integer, so an undefined enum value is passed on
        /// without a check.
        /// </summary>
        [DispId(0x68030009)]
        public virtual extern eBorderStyle BorderStyle { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x68030009)] get; [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x68030009)] [param: In()] set; }
        
        [DispId(0x68030008)]
        public virtual extern bool DrawCheckPattern { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x68030008)] get; [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x68030008)] [param: In()] set; }
        
        [DispId(0x68030007)]
        public virtual extern bool Enabled { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x68030007)] get; [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x68030007)] [param: In()] set; }
        
        [DispId(0x68030006)]
        [ComAliasName("stdole.OLE_COLOR")]
        public virtual extern uint MaskColor { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x68030006)] [return: ComAliasName("stdole.OLE_COLOR")] get; [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x68030006)] [param: In()] [param: ComAliasName("stdole.OLE_COLOR")] set; }
        
        /// <summary>
        /// MarshalAs(Interface) passes the picture as a COM interface pointer in both directions,
        /// and a null picture becomes a null pointer.
        /// </summary>
        [DispId(0x68030005)]
        public virtual extern stdole.StdPicture MouseIcon { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x68030005)] [return: MarshalAs(UnmanagedType.Interface)] get; [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x68030005)] [param: In()] [param: MarshalAs(UnmanagedType.Interface)] set; }
        
        /// <summary>
        /// MousePointerConstants is an enum from the VBRUN library, passed as its integer value.
        /// </summary>
        [DispId(0x68030004)]
        public virtual extern VBRUN.MousePointerConstants MousePointer { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x68030004)] get; [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x68030004)] [param: In()] set; }
        
        /// <summary>
        /// Picture marshals like MouseIcon; URLPicture below is a separate string property with its
        /// own DispId.
        /// </summary>
        [DispId(0x68030003)]
        public virtual extern stdole.StdPicture Picture { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x68030003)] [return: MarshalAs(UnmanagedType.Interface)] get; [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x68030003)] [param: In()] [param: MarshalAs(UnmanagedType.Interface)] set; }
        
        [DispId(0x68030002)]
        public virtual extern bool Stretch { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x68030002)] get; [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x68030002)] [param: In()] set; }
        
        /// <summary>
        /// ToolTipText and the other string properties cross as BSTRs, and a null string marshals
        /// as a null BSTR.
        /// </summary>
        [DispId(0x68030001)]
        public virtual extern string ToolTipText { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x68030001)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x68030001)] [param: In()] [param: MarshalAs(UnmanagedType.BStr)] set; }
        
        [DispId(0x68030000)]
        public virtual extern string URLPicture { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x68030000)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x68030000)] [param: In()] [param: MarshalAs(UnmanagedType.BStr)] set; }
        
        /// <summary>
        /// CheckColor's 0x68030011 equals 1745027089, the value TransImg___v2 gives it; the DispId,
        /// not the declaration order, picks the member.
        /// </summary>
        [DispId(0x68030011)]
        [ComAliasName("stdole.OLE_COLOR")]
        public virtual extern uint CheckColor { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x68030011)] [return: ComAliasName("stdole.OLE_COLOR")] get; [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x68030011)] [param: In()] [param: ComAliasName("stdole.OLE_COLOR")] set; }
        
        /// <summary>
        /// 0x68030012 equals 1745027090, Transparent's DispId in TransImg___v2.
        /// </summary>
        [DispId(0x68030012)]
        public virtual extern bool Transparent { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x68030012)] get; [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x68030012)] [param: In()] set; }
        
        /// <summary>
        /// hDC has only a getter, so assigning to it does not compile; the value is a 32-bit int.
        /// </summary>
        [DispId(0x68030014)]
        public virtual extern int hDC { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x68030014)] get; }
        
        [DispId(0x68030013)]
        public virtual extern int hwnd { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x68030013)] get; }
        
        /// <summary>
        /// FlipHoriz has 0x68030018 and FlipVert 0x68030017, the same pairing as in TransImg___v2
        /// (1745027096 and 1745027095), so the two values must not be swapped.
        /// </summary>
        [DispId(0x68030018)]
        public virtual extern bool FlipHoriz { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x68030018)] get; [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x68030018)] [param: In()] set; }
        
        [DispId(0x68030017)]
        public virtual extern bool FlipVert { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x68030017)] get; [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x68030017)] [param: In()] set; }
        
        /// <summary>
        /// 0x68030016 equals 1745027094, the URLMouseIcon DispId in both hidden interfaces.
        /// </summary>
        [DispId(0x68030016)]
        public virtual extern string URLMouseIcon { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x68030016)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x68030016)] [param: In()] [param: MarshalAs(UnmanagedType.BStr)] set; }
        
        /// <summary>
        /// The events of __TransImg_Event; the runtime routes add and remove to __TransImg_EventProvider.
        /// </summary>
        [method: MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern event __TransImg_MouseDownEventHandler MouseDown;
        
        /// <summary>
        /// Each event has its own delegate type, so a handler must match that type's signature;
        /// MouseDown, MouseMove and MouseUp use three distinct types.
        /// </summary>
        [method: MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern event __TransImg_MouseMoveEventHandler MouseMove;
        
        [method: MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern event __TransImg_MouseUpEventHandler MouseUp;
        
        /// <summary>
        /// Click, DblClick and RightClick are separate events with separate delegate types.
        /// </summary>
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
        
        /// <summary>
        /// KeyPress is separate from KeyDown and KeyUp, each with its own delegate type, so one
        /// handler method needs a matching signature for each event it is attached to.
        /// </summary>
        [method: MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern event __TransImg_KeyPressEventHandler KeyPress;
    }
}
