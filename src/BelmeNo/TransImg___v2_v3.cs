/*
 * Declares two COM interop interfaces that expose a COM object's properties and methods to managed
 * code. Both are marked ComImport and have no InterfaceType attribute, so they default to dual
 * interfaces. Early-bound calls go through vtable slots in declaration order, while the DispId
 * values serve late-bound IDispatch calls. The two interfaces list the same members in the same
 * order with the same DISPIDs and differ only in GUID, so the interface a cast targets decides
 * which GUID the object is asked for.
 */
namespace BelmeNo
{
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// A cast to this interface asks the object for this GUID and throws InvalidCastException if
    /// the object does not answer to it.
    /// </summary>
    [ComImport()]
    [Guid("F6D2C2B6-D310-11D1-A87F-B73FA4FB5E69")]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    public interface TransImg___v2
    {        
        /// <summary>
        /// Declaration order sets the vtable slot, and the DISPIDs below are not in sequence, so
        /// reordering, inserting or removing members sends every later early-bound call to the
        /// wrong slot. Getter and setter share one DISPID, and IDispatch tells them apart by the
        /// property-get or property-put flag. VariantBool marshals true as -1 and false as 0.
        /// </summary>
        [DispId(1745027083)]
        bool AutoSize { [DispId(1745027083)] [return: MarshalAs(UnmanagedType.VariantBool)] get; [DispId(1745027083)] [param: In()] [param: MarshalAs(UnmanagedType.VariantBool)] set; }
        
        /// <summary>
        /// OLE_COLOR crosses as a plain 32-bit unsigned value; ComAliasName only records the
        /// type-library alias and changes no marshaling.
        /// </summary>
        [DispId(1745027082)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint BackColor { [DispId(1745027082)] [return: ComAliasName("stdole.OLE_COLOR")] get; [DispId(1745027082)] [param: In()] [param: ComAliasName("stdole.OLE_COLOR")] set; }
        
        [DispId(1745027081)]
        eBorderStyle BorderStyle { [DispId(1745027081)] get; [DispId(1745027081)] [param: In()] set; }
        
        [DispId(1745027080)]
        bool DrawCheckPattern { [DispId(1745027080)] [return: MarshalAs(UnmanagedType.VariantBool)] get; [DispId(1745027080)] [param: In()] [param: MarshalAs(UnmanagedType.VariantBool)] set; }
        
        [DispId(1745027079)]
        bool Enabled { [DispId(1745027079)] [return: MarshalAs(UnmanagedType.VariantBool)] get; [DispId(1745027079)] [param: In()] [param: MarshalAs(UnmanagedType.VariantBool)] set; }
        
        [DispId(1745027078)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint MaskColor { [DispId(1745027078)] [return: ComAliasName("stdole.OLE_COLOR")] get; [DispId(1745027078)] [param: In()] [param: ComAliasName("stdole.OLE_COLOR")] set; }
        
        /// <summary>
        /// MarshalAs Interface passes the picture as a COM interface pointer, and the runtime wraps
        /// a returned pointer in a runtime callable wrapper.
        /// </summary>
        [DispId(1745027077)]
        stdole.StdPicture MouseIcon { [DispId(1745027077)] [return: MarshalAs(UnmanagedType.Interface)] get; [DispId(1745027077)] [param: In()] [param: MarshalAs(UnmanagedType.Interface)] set; }
        
        [DispId(1745027076)]
        VBRUN.MousePointerConstants MousePointer { [DispId(1745027076)] get; [DispId(1745027076)] [param: In()] set; }
        
        [DispId(1745027075)]
        stdole.StdPicture Picture { [DispId(1745027075)] [return: MarshalAs(UnmanagedType.Interface)] get; [DispId(1745027075)] [param: In()] [param: MarshalAs(UnmanagedType.Interface)] set; }
        
        [DispId(1745027074)]
        bool Stretch { [DispId(1745027074)] [return: MarshalAs(UnmanagedType.VariantBool)] get; [DispId(1745027074)] [param: In()] [param: MarshalAs(UnmanagedType.VariantBool)] set; }
        
        /// <summary>
        /// Strings cross as BSTRs: the marshaler allocates one for the setter and frees the one the
        /// getter returns after copying it into a managed string.
        /// </summary>
        [DispId(1745027073)]
        string ToolTipText { [DispId(1745027073)] [return: MarshalAs(UnmanagedType.BStr)] get; [DispId(1745027073)] [param: In()] [param: MarshalAs(UnmanagedType.BStr)] set; }
        
        [DispId(1745027072)]
        string URLPicture { [DispId(1745027072)] [return: MarshalAs(UnmanagedType.BStr)] get; [DispId(1745027072)] [param: In()] [param: MarshalAs(UnmanagedType.BStr)] set; }
        
        /// <summary>
        /// Without PreserveSig, a failing HRESULT from any member surfaces as an exception, usually
        /// a COMException, rather than as a return value.
        /// </summary>
        [DispId(1610809356)]
        void AboutBox();
        
        [DispId(1610809357)]
        void Cls();
        
        /// <summary>
        /// Both arguments go in by value as 32-bit signed ints, and the result comes back as a
        /// 32-bit int; In marks the arguments as input only.
        /// </summary>
        [DispId(1610809358)]
        int Point([In()] int X, [In()] int Y);
        
        /// <summary>
        /// Color is a signed int here, unlike the uint OLE_COLOR properties. A value read from
        /// BackColor needs a cast, which throws in a checked context when its high bit is set.
        /// </summary>
        [DispId(1610809359)]
        void PiSet([In()] int X, [In()] int Y, [In()] int Color);
        
        /// <summary>
        /// Version is a method rather than a property, so late-bound callers must invoke it with
        /// the method flag instead of property-get.
        /// </summary>
        [DispId(1610809360)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string Version();
        
        /// <summary>
        /// Its slot follows Version's because slots track declaration order, not the grouping of
        /// the other OLE_COLOR properties.
        /// </summary>
        [DispId(1745027089)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint CheckColor { [DispId(1745027089)] [return: ComAliasName("stdole.OLE_COLOR")] get; [DispId(1745027089)] [param: In()] [param: ComAliasName("stdole.OLE_COLOR")] set; }
        
        [DispId(1745027090)]
        bool Transparent { [DispId(1745027090)] [return: MarshalAs(UnmanagedType.VariantBool)] get; [DispId(1745027090)] [param: In()] [param: MarshalAs(UnmanagedType.VariantBool)] set; }
        
        /// <summary>
        /// With only a getter, this property takes one vtable slot, and a late-bound property-put
        /// has no setter to reach; the value comes back as a 32-bit int.
        /// </summary>
        [DispId(1745027092)]
        int hDC { [DispId(1745027092)] get; }
        
        [DispId(1745027091)]
        int hwnd { [DispId(1745027091)] get; }
        
        /// <summary>
        /// Takes and returns nothing; like every member here, it is reached by slot when
        /// early-bound and by its DISPID when late-bound.
        /// </summary>
        [DispId(1610809365)]
        void Refresh();
        
        [DispId(1745027096)]
        bool FlipHoriz { [DispId(1745027096)] [return: MarshalAs(UnmanagedType.VariantBool)] get; [DispId(1745027096)] [param: In()] [param: MarshalAs(UnmanagedType.VariantBool)] set; }
        
        /// <summary>
        /// This DISPID is lower than FlipHoriz's even though FlipVert is declared after it; only
        /// declaration order decides the slot.
        /// </summary>
        [DispId(1745027095)]
        bool FlipVert { [DispId(1745027095)] [return: MarshalAs(UnmanagedType.VariantBool)] get; [DispId(1745027095)] [param: In()] [param: MarshalAs(UnmanagedType.VariantBool)] set; }
        
        [DispId(1745027094)]
        string URLMouseIcon { [DispId(1745027094)] [return: MarshalAs(UnmanagedType.BStr)] get; [DispId(1745027094)] [param: In()] [param: MarshalAs(UnmanagedType.BStr)] set; }
        
        /// <summary>
        /// TypeLibFuncFlags.FHidden hides the method from type-library browsers, but it stays
        /// callable through this slot.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [DispId(1610809369)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string VBVersion();
    }
    
    /// <summary>
    /// Has the same members as TransImg___v2 but a different GUID. A cast to this type asks the
    /// object for this GUID and throws InvalidCastException if the object does not answer to it.
    /// </summary>
    [ComImport()]
    [Guid("ADFF7529-D31C-11D1-A87F-B73FA4FB5E69")]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    public interface TransImg___v3
    {
        /// <summary>
        /// Keep this in the same order as in the interface above. Each interface maps its own
        /// vtable, so an edit to one does not carry over to the other.
        /// </summary>
        [DispId(1745027083)]
        bool AutoSize { [DispId(1745027083)] [return: MarshalAs(UnmanagedType.VariantBool)] get; [DispId(1745027083)] [param: In()] [param: MarshalAs(UnmanagedType.VariantBool)] set; }
        
        [DispId(1745027082)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint BackColor { [DispId(1745027082)] [return: ComAliasName("stdole.OLE_COLOR")] get; [DispId(1745027082)] [param: In()] [param: ComAliasName("stdole.OLE_COLOR")] set; }
        
        [DispId(1745027081)]
        eBorderStyle BorderStyle { [DispId(1745027081)] get; [DispId(1745027081)] [param: In()] set; }
        
        [DispId(1745027080)]
        bool DrawCheckPattern { [DispId(1745027080)] [return: MarshalAs(UnmanagedType.VariantBool)] get; [DispId(1745027080)] [param: In()] [param: MarshalAs(UnmanagedType.VariantBool)] set; }
        
        [DispId(1745027079)]
        bool Enabled { [DispId(1745027079)] [return: MarshalAs(UnmanagedType.VariantBool)] get; [DispId(1745027079)] [param: In()] [param: MarshalAs(UnmanagedType.VariantBool)] set; }
        
        [DispId(1745027078)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint MaskColor { [DispId(1745027078)] [return: ComAliasName("stdole.OLE_COLOR")] get; [DispId(1745027078)] [param: In()] [param: ComAliasName("stdole.OLE_COLOR")] set; }
        
        [DispId(1745027077)]
        stdole.StdPicture MouseIcon { [DispId(1745027077)] [return: MarshalAs(UnmanagedType.Interface)] get; [DispId(1745027077)] [param: In()] [param: MarshalAs(UnmanagedType.Interface)] set; }
        
        [DispId(1745027076)]
        VBRUN.MousePointerConstants MousePointer { [DispId(1745027076)] get; [DispId(1745027076)] [param: In()] set; }
        
        [DispId(1745027075)]
        stdole.StdPicture Picture { [DispId(1745027075)] [return: MarshalAs(UnmanagedType.Interface)] get; [DispId(1745027075)] [param: In()] [param: MarshalAs(UnmanagedType.Interface)] set; }
        
        [DispId(1745027074)]
        bool Stretch { [DispId(1745027074)] [return: MarshalAs(UnmanagedType.VariantBool)] get; [DispId(1745027074)] [param: In()] [param: MarshalAs(UnmanagedType.VariantBool)] set; }
        
        [DispId(1745027073)]
        string ToolTipText { [DispId(1745027073)] [return: MarshalAs(UnmanagedType.BStr)] get; [DispId(1745027073)] [param: In()] [param: MarshalAs(UnmanagedType.BStr)] set; }
        
        [DispId(1745027072)]
        string URLPicture { [DispId(1745027072)] [return: MarshalAs(UnmanagedType.BStr)] get; [DispId(1745027072)] [param: In()] [param: MarshalAs(UnmanagedType.BStr)] set; }
        
        /// <summary>
        /// The DISPIDs in this interface use the same numbers as TransImg___v2, so a late-bound
        /// call passes the same number whichever interface was cast to.
        /// </summary>
        [DispId(1610809356)]
        void AboutBox();
        
        [DispId(1610809357)]
        void Cls();
        
        [DispId(1610809358)]
        int Point([In()] int X, [In()] int Y);
        
        [DispId(1610809359)]
        void PiSet([In()] int X, [In()] int Y, [In()] int Color);
        
        [DispId(1610809360)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string Version();
        
        [DispId(1745027089)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint CheckColor { [DispId(1745027089)] [return: ComAliasName("stdole.OLE_COLOR")] get; [DispId(1745027089)] [param: In()] [param: ComAliasName("stdole.OLE_COLOR")] set; }
        
        [DispId(1745027090)]
        bool Transparent { [DispId(1745027090)] [return: MarshalAs(UnmanagedType.VariantBool)] get; [DispId(1745027090)] [param: In()] [param: MarshalAs(UnmanagedType.VariantBool)] set; }
        
        [DispId(1745027092)]
        int hDC { [DispId(1745027092)] get; }
        
        [DispId(1745027091)]
        int hwnd { [DispId(1745027091)] get; }
        
        [DispId(1610809365)]
        void Refresh();
        
        [DispId(1745027096)]
        bool FlipHoriz { [DispId(1745027096)] [return: MarshalAs(UnmanagedType.VariantBool)] get; [DispId(1745027096)] [param: In()] [param: MarshalAs(UnmanagedType.VariantBool)] set; }
        
        [DispId(1745027095)]
        bool FlipVert { [DispId(1745027095)] [return: MarshalAs(UnmanagedType.VariantBool)] get; [DispId(1745027095)] [param: In()] [param: MarshalAs(UnmanagedType.VariantBool)] set; }
        
        [DispId(1745027094)]
        string URLMouseIcon { [DispId(1745027094)] [return: MarshalAs(UnmanagedType.BStr)] get; [DispId(1745027094)] [param: In()] [param: MarshalAs(UnmanagedType.BStr)] set; }
        
        /// <summary>
        /// Attribute order on a member has no effect; this carries the same hidden flag and DISPID
        /// as VBVersion in TransImg___v2, just listed in another order.
        /// </summary>
        [DispId(1610809369)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string VBVersion();
    }
}
