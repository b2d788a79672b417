/*
 * Declares two COM interop interfaces, TransImg___v0 and TransImg___v1, through which managed code
 * reaches a COM object's properties and methods; there is no managed implementation. Every member
 * is InternalCall, so the runtime forwards each get, set or call to the COM object and marshals
 * strings as BSTR and pictures as interface pointers. The two interfaces list the same members in
 * the same order with the same DispIds and differ only in their GUID. Casting a COM object to
 * either type makes the runtime query the object for that GUID. No state is kept on the managed
 * side.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace BelmeNo
{
    /// <summary>
    /// The Guid is the interface ID the runtime requests when a COM object is cast to this type.
    /// With no InterfaceType attribute the interface is treated as dual, so declaration order fixes
    /// vtable slots. Reordering, inserting or removing a member shifts every later call onto a
    /// different native function. FHidden only hides the interface in type-library terms and does
    /// not affect managed calls.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FHidden), Guid("6C09102A-BB86-11D1-A87F-FCA10FDB3241")]
    public interface TransImg___v0
    {
        /// <summary>
        /// Getter and setter share one DispId because IDispatch tells property get from put by
        /// invoke flags, not by ID. With the dual layout, slots start after the 7 of IUnknown and
        /// IDispatch, so AutoSize's get is slot 7 and its set is slot 8.
        /// </summary>
        [DispId(1745027083)]
        bool AutoSize { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(1745027083)] get; [MethodImpl(MethodImplOptions.InternalCall)] [DispId(1745027083)] [param: In] set; }

        /// <summary>
        /// OLE_COLOR travels as a raw 32-bit unsigned value; ComAliasName only records the
        /// type-library alias and does not change marshaling.
        /// </summary>
        [DispId(1745027082)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint BackColor { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(1745027082)] [return: ComAliasName("stdole.OLE_COLOR")] get; [MethodImpl(MethodImplOptions.InternalCall)] [DispId(1745027082)] [param: In][param: ComAliasName("stdole.OLE_COLOR")] set; }

        /// <summary>
        /// The enum crosses as its underlying integer value.
        /// </summary>
        [DispId(1745027081)]
        eBorderStyle BorderStyle { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(1745027081)] get; [MethodImpl(MethodImplOptions.InternalCall)] [DispId(1745027081)] [param: In] set; }

        [DispId(1745027080)]
        bool DrawCheckPattern { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(1745027080)] get; [MethodImpl(MethodImplOptions.InternalCall)] [DispId(1745027080)] [param: In] set; }

        [DispId(1745027079)]
        bool Enabled { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(1745027079)] get; [MethodImpl(MethodImplOptions.InternalCall)] [DispId(1745027079)] [param: In] set; }

        [DispId(1745027078)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint MaskColor { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(1745027078)] [return: ComAliasName("stdole.OLE_COLOR")] get; [MethodImpl(MethodImplOptions.InternalCall)] [DispId(1745027078)] [param: In][param: ComAliasName("stdole.OLE_COLOR")] set; }

        /// <summary>
        /// MarshalAs Interface passes the picture as a COM interface pointer, and a null managed
        /// reference goes across as a null pointer.
        /// </summary>
        [DispId(1745027077)]
        stdole.StdPicture MouseIcon { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(1745027077)] [return: MarshalAs(UnmanagedType.Interface)] get; [MethodImpl(MethodImplOptions.InternalCall)] [DispId(1745027077)] [param: In][param: MarshalAs(UnmanagedType.Interface)] set; }

        [DispId(1745027076)]
        VBRUN.MousePointerConstants MousePointer { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(1745027076)] get; [MethodImpl(MethodImplOptions.InternalCall)] [DispId(1745027076)] [param: In] set; }

        [DispId(1745027075)]
        stdole.StdPicture Picture { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(1745027075)] [return: MarshalAs(UnmanagedType.Interface)] get; [MethodImpl(MethodImplOptions.InternalCall)] [DispId(1745027075)] [param: In][param: MarshalAs(UnmanagedType.Interface)] set; }

        [DispId(1745027074)]
        bool Stretch { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(1745027074)] get; [MethodImpl(MethodImplOptions.InternalCall)] [DispId(1745027074)] [param: In] set; }

        /// <summary>
        /// For BSTR strings the setter hands the object a BSTR built from the managed string. The
        /// getter's returned BSTR is converted to a managed string and freed by the marshaler.
        /// </summary>
        [DispId(1745027073)]
        string ToolTipText { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(1745027073)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall)] [DispId(1745027073)] [param: In][param: MarshalAs(UnmanagedType.BStr)] set; }

        [DispId(1745027072)]
        string URLPicture { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(1745027072)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall)] [DispId(1745027072)] [param: In][param: MarshalAs(UnmanagedType.BStr)] set; }

        /// <summary>
        /// Each of the 12 properties above takes a get slot and a set slot, 24 slots in all (7 to
        /// 30), so AboutBox sits at slot 31. DispIds need not follow declaration order: the
        /// properties' IDs descend from AutoSize to URLPicture, and late binding looks them up by
        /// ID, not by position.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809356)]
        void AboutBox();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809357)]
        void Cls();
        /// <summary>
        /// X and Y go across as plain ints with no range check on the managed side, and the int
        /// result is returned unchanged.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809358)]
        int Point([In] int X, [In] int Y);
        /// <summary>
        /// Color here is a signed int with no OLE_COLOR alias, unlike BackColor or MaskColor, so a
        /// color held as uint must be cast before it is passed.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809359)]
        void PiSet([In] int X, [In] int Y, [In] int Color);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809360)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string Version();
        /// <summary>
        /// CheckColor comes after the five methods, so its get and set take slots 36 and 37. Adding
        /// a member anywhere above moves it and everything below it.
        /// </summary>
        [DispId(1745027089)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint CheckColor { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(1745027089)] [return: ComAliasName("stdole.OLE_COLOR")] get; [MethodImpl(MethodImplOptions.InternalCall)] [DispId(1745027089)] [param: In][param: ComAliasName("stdole.OLE_COLOR")] set; }

        [DispId(1745027090)]
        bool Transparent { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(1745027090)] get; [MethodImpl(MethodImplOptions.InternalCall)] [DispId(1745027090)] [param: In] set; }

        /// <summary>
        /// hDC and hwnd have only a getter, so assigning them does not compile. Each takes a single
        /// slot (40 and 41) and returns its handle as a 32-bit int.
        /// </summary>
        [DispId(1745027092)]
        int hDC { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(1745027092)] get; }

        [DispId(1745027091)]
        int hwnd { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(1745027091)] get; }

        /// <summary>
        /// Refresh takes and returns nothing. As with every member here, a failing HRESULT from the
        /// object surfaces in managed code as an exception.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809365)]
        void Refresh();
        /// <summary>
        /// FlipHoriz is declared before FlipVert even though its DispId is higher; only the
        /// declaration order decides their slots, 43 to 46.
        /// </summary>
        [DispId(1745027096)]
        bool FlipHoriz { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(1745027096)] get; [MethodImpl(MethodImplOptions.InternalCall)] [DispId(1745027096)] [param: In] set; }

        [DispId(1745027095)]
        bool FlipVert { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(1745027095)] get; [MethodImpl(MethodImplOptions.InternalCall)] [DispId(1745027095)] [param: In] set; }

        [DispId(1745027094)]
        string URLMouseIcon { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(1745027094)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall)] [DispId(1745027094)] [param: In][param: MarshalAs(UnmanagedType.BStr)] set; }

        /// <summary>
        /// TypeLibFunc FHidden hides VBVersion in the type library, but managed code can still call
        /// it through the last slot, 49.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809369)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string VBVersion();
    }
    /// <summary>
    /// Declares the same members as TransImg___v0 in the same order with the same DispIds, under a
    /// different GUID. An object reached through this type therefore uses the same slot numbers and
    /// dispatch IDs, and an edit made to one member list but not the other breaks that match.
    /// </summary>
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [Guid("EDB36137-BBCD-11D1-A87F-8F9B67DFAA49")]
    public interface TransImg___v1
    {
        /// <summary>
        /// As in TransImg___v0, AutoSize's get and set take slots 7 and 8, and the shared DispId
        /// distinguishes get from put only by invoke flags.
        /// </summary>
        [DispId(1745027083)]
        bool AutoSize { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(1745027083)] get; [MethodImpl(MethodImplOptions.InternalCall)] [DispId(1745027083)] [param: In] set; }

        [DispId(1745027082)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint BackColor { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(1745027082)] [return: ComAliasName("stdole.OLE_COLOR")] get; [MethodImpl(MethodImplOptions.InternalCall)] [DispId(1745027082)] [param: In][param: ComAliasName("stdole.OLE_COLOR")] set; }

        [DispId(1745027081)]
        eBorderStyle BorderStyle { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(1745027081)] get; [MethodImpl(MethodImplOptions.InternalCall)] [DispId(1745027081)] [param: In] set; }

        [DispId(1745027080)]
        bool DrawCheckPattern { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(1745027080)] get; [MethodImpl(MethodImplOptions.InternalCall)] [DispId(1745027080)] [param: In] set; }

        [DispId(1745027079)]
        bool Enabled { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(1745027079)] get; [MethodImpl(MethodImplOptions.InternalCall)] [DispId(1745027079)] [param: In] set; }

        [DispId(1745027078)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint MaskColor { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(1745027078)] [return: ComAliasName("stdole.OLE_COLOR")] get; [MethodImpl(MethodImplOptions.InternalCall)] [DispId(1745027078)] [param: In][param: ComAliasName("stdole.OLE_COLOR")] set; }

        [DispId(1745027077)]
        stdole.StdPicture MouseIcon { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(1745027077)] [return: MarshalAs(UnmanagedType.Interface)] get; [MethodImpl(MethodImplOptions.InternalCall)] [DispId(1745027077)] [param: In][param: MarshalAs(UnmanagedType.Interface)] set; }

        [DispId(1745027076)]
        VBRUN.MousePointerConstants MousePointer { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(1745027076)] get; [MethodImpl(MethodImplOptions.InternalCall)] [DispId(1745027076)] [param: In] set; }

        /// <summary>
        /// The picture crosses as an interface pointer in both directions, exactly as in
        /// TransImg___v0.
        /// </summary>
        [DispId(1745027075)]
        stdole.StdPicture Picture { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(1745027075)] [return: MarshalAs(UnmanagedType.Interface)] get; [MethodImpl(MethodImplOptions.InternalCall)] [DispId(1745027075)] [param: In][param: MarshalAs(UnmanagedType.Interface)] set; }

        [DispId(1745027074)]
        bool Stretch { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(1745027074)] get; [MethodImpl(MethodImplOptions.InternalCall)] [DispId(1745027074)] [param: In] set; }

        [DispId(1745027073)]
        string ToolTipText { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(1745027073)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall)] [DispId(1745027073)] [param: In][param: MarshalAs(UnmanagedType.BStr)] set; }

        [DispId(1745027072)]
        string URLPicture { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(1745027072)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall)] [DispId(1745027072)] [param: In][param: MarshalAs(UnmanagedType.BStr)] set; }

        /// <summary>
        /// The methods again begin at slot 31, after the 24 property slots, so the property block
        /// above must keep its length and order.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809356)]
        void AboutBox();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809357)]
        void Cls();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809358)]
        int Point([In] int X, [In] int Y);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809359)]
        void PiSet([In] int X, [In] int Y, [In] int Color);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809360)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string Version();
        /// <summary>
        /// CheckColor and Transparent follow the methods at slots 36 to 39, matching TransImg___v0.
        /// </summary>
        [DispId(1745027089)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint CheckColor { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(1745027089)] [return: ComAliasName("stdole.OLE_COLOR")] get; [MethodImpl(MethodImplOptions.InternalCall)] [DispId(1745027089)] [param: In][param: ComAliasName("stdole.OLE_COLOR")] set; }

        [DispId(1745027090)]
        bool Transparent { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(1745027090)] get; [MethodImpl(MethodImplOptions.InternalCall)] [DispId(1745027090)] [param: In] set; }

        /// <summary>
        /// hDC is read-only here too and occupies the single slot 40.
        /// </summary>
        [DispId(1745027092)]
        int hDC { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(1745027092)] get; }

        [DispId(1745027091)]
        int hwnd { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(1745027091)] get; }

        /// <summary>
        /// Refresh stays at slot 42, between hwnd's getter and FlipHoriz.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809365)]
        void Refresh();
        [DispId(1745027096)]
        bool FlipHoriz { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(1745027096)] get; [MethodImpl(MethodImplOptions.InternalCall)] [DispId(1745027096)] [param: In] set; }

        [DispId(1745027095)]
        bool FlipVert { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(1745027095)] get; [MethodImpl(MethodImplOptions.InternalCall)] [DispId(1745027095)] [param: In] set; }

        [DispId(1745027094)]
        string URLMouseIcon { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(1745027094)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall)] [DispId(1745027094)] [param: In][param: MarshalAs(UnmanagedType.BStr)] set; }

        /// <summary>
        /// The attributes on VBVersion are listed in a different order than in TransImg___v0, but
        /// attribute order has no effect; it is still hidden and still takes slot 49.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [DispId(1610809369)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string VBVersion();
    }

}
