/*
 * Declares two managed views of a COM image control's interface, TransImg___v4 and TransImg___v5,
 * so .NET code can call the control's properties and methods through a runtime-callable wrapper.
 * Both interfaces have the same members in the same order with the same DispIds; only their GUIDs
 * differ, so each binds to a different COM interface ID. Because they are ComImport interfaces
 * with no InterfaceType attribute, the runtime treats them as dual, so the declaration order
 * decides which vtable slot each call uses. The DispId values serve late-bound IDispatch calls.
 * Members must not be reordered, added or removed unless the COM side's layout changes the same
 * way.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace BelmeNo
{


    /// <summary>
    /// Hidden ComImport interface bound by its GUID; the runtime uses that GUID in QueryInterface
    /// when a COM object is cast to this type, and the cast fails if the object does not expose it.
    /// </summary>
    [ComImport(), Guid("3F4D6CFE-D7A1-11D1-A87F-E750C1983B5E"), TypeLibType(TypeLibTypeFlags.FHidden)]
    public interface TransImg___v4
    {
		/// <summary>
		/// Placeholder the runtime recognises by its _VtblGap name pattern: it reserves vtable
		/// slots that the wrapper never calls, so the first real member below lands on the slot the
		/// COM object expects. Renaming or removing it shifts every later call onto the wrong slot.
		/// </summary>
		[SpecialName]
		void _VtblGap7_482();

		/// <summary>
		/// Each read-write property takes two consecutive vtable slots, getter first and then
		/// setter, in the order declared; the DispId on the property and on both accessors must
		/// match for late-bound callers.
		/// </summary>
		[DispId(0x6803000B)]
		bool AutoSize { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6803000B)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6803000B)][param: In] set; }

        /// <summary>
        /// The color is carried as an unsigned 32-bit value tagged with the stdole.OLE_COLOR alias,
        /// so managed code passes and receives the raw color number without conversion.
        /// </summary>
        [DispId(0x6803000A)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint BackColor
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: ComAliasName("stdole.OLE_COLOR")]
            [DispId(0x6803000A)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: ComAliasName("stdole.OLE_COLOR"), In]
            [DispId(0x6803000A)]
            set;
        }

        /// <summary>
        /// Enum-typed property; the value crosses the boundary as the enum's underlying integer, so
        /// the managed enum's numbers must match those the control uses.
        /// </summary>
        [DispId(0x68030009)]
        BelmeNo.eBorderStyle BorderStyle
        {
            [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030009)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030009)]
            [param: In]
            set;
        }

        [DispId(0x68030008)]
        bool DrawCheckPattern { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030008)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030008)][param: In] set; }

        [DispId(0x68030007)]
        bool Enabled { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030007)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030007)][param: In] set; }

        /// <summary>
        /// Same OLE_COLOR handling as BackColor, carried as a raw unsigned 32-bit value.
        /// </summary>
        [DispId(0x68030006)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint MaskColor
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: ComAliasName("stdole.OLE_COLOR")]
            [DispId(0x68030006)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: ComAliasName("stdole.OLE_COLOR"), In]
            [DispId(0x68030006)]
            set;
        }

        /// <summary>
        /// The picture is marshaled as a COM interface pointer in both directions rather than
        /// copied, so the getter and setter deal in references to the control's picture object.
        /// </summary>
        [DispId(0x68030005)]
        stdole.StdPicture MouseIcon
        {
            [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030005)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030005)]
            [param: In, MarshalAs(UnmanagedType.Interface)]
            set;
        }

        /// <summary>
        /// The pointer constant type comes from the VBRUN interop library and is passed as its
        /// underlying integer.
        /// </summary>
        [DispId(0x68030004)]
        VBRUN.MousePointerConstants MousePointer
        {
            [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030004)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030004)]
            [param: In]
            set;
        }

        [DispId(0x68030003)]
        stdole.StdPicture Picture
        {
            [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030003)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030003)]
            [param: In, MarshalAs(UnmanagedType.Interface)]
            set;
        }

        [DispId(0x68030002)]
        bool Stretch { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030002)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030002)][param: In] set; }

        /// <summary>
        /// Strings are marshaled as BSTRs: the setter hands the control a BSTR built from the
        /// managed string, and the getter turns the returned BSTR back into a managed string.
        /// </summary>
        [DispId(0x68030001)]
        string ToolTipText
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            [DispId(0x68030001)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(0x68030001)]
            [param: In, MarshalAs(UnmanagedType.BStr)]
            set;
        }

        [DispId(0x68030000)]
        string URLPicture
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            [DispId(0x68030000)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(0x68030000)]
            [param: In, MarshalAs(UnmanagedType.BStr)]
            set;
        }

        /// <summary>
        /// Methods follow the property accessors in the vtable, one slot each; DispIds for methods
        /// use a different high prefix from the property DispIds, but only the declaration order
        /// affects early-bound calls.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003000C)]
        void AboutBox();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003000D)]
        void Cls();
        /// <summary>
        /// Takes X and Y by value as 32-bit integers and returns an int from the control; PiSet
        /// below takes the same coordinates plus an int color.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003000E)]
        int Point([In] int X, [In] int Y);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003000F)]
        void PiSet([In] int X, [In] int Y, [In] int Color);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030010)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string Version();
		/// <summary>
		/// Declared after the methods, so its accessor slots come after Version even though its
		/// DispId continues the property numbering; keep it here rather than grouping it with the
		/// other color properties.
		/// </summary>
		[DispId(0x68030011)]
		[ComAliasName("stdole.OLE_COLOR")]
		uint CheckColor { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030011)][return: ComAliasName("stdole.OLE_COLOR")] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030011)][param: In, ComAliasName("stdole.OLE_COLOR")] set; }

		[DispId(0x68030012)]
		bool Transparent { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030012)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030012)][param: In] set; }

		/// <summary>
		/// Read-only properties take one vtable slot each. The handles are exposed as 32-bit ints,
		/// and hDC is declared before hwnd although its DispId is higher; the vtable follows
		/// declaration order, not DispId order.
		/// </summary>
		[DispId(0x68030014)]
		int hDC { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030014)] get; }
		[DispId(0x68030013)]
		int hwnd { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030013)] get; }

		[MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030015)]
		void Refresh();

		/// <summary>
		/// FlipHoriz, FlipVert and URLMouseIcon carry descending DispIds in declaration order;
		/// sorting them by DispId would move their vtable slots.
		/// </summary>
		[DispId(0x68030018)]
		bool FlipHoriz { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030018)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030018)][param: In] set; }

		[DispId(0x68030017)]
		bool FlipVert { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030017)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030017)][param: In] set; }

		[DispId(0x68030016)]
		string URLMouseIcon { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030016)][return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030016)][param: In, MarshalAs(UnmanagedType.BStr)] set; }



		/// <summary>
		/// Marked hidden in the type library, so browsers and IntelliSense built from it may not
		/// list it, though it stays callable early- and late-bound.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden), DispId(0x60030019)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string VBVersion();
		
    }


    /// <summary>
    /// Same member list, order and DispIds as TransImg___v4, but under a separate GUID, so casting
    /// a COM object to this type queries a different interface. Each copy must keep matching the
    /// layout behind its own GUID; editing one does not update the other.
    /// </summary>
    [ComImport(), Guid("6A39DCBD-0943-11D2-A87F-C9202FD29174"), TypeLibType(TypeLibTypeFlags.FHidden)]
    public interface TransImg___v5
    {
        /// <summary>
        /// Reserves the same leading vtable slots as in TransImg___v4 so the members below line up
        /// with this interface's layout.
        /// </summary>
        [SpecialName]
        void _VtblGap7_482();

        [DispId(0x6803000B)]
        bool AutoSize { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6803000B)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6803000B)][param: In] set; }

        /// <summary>
        /// Colors here are raw unsigned OLE_COLOR values, as in the v4 interface.
        /// </summary>
        [DispId(0x6803000A)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint BackColor
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: ComAliasName("stdole.OLE_COLOR")]
            [DispId(0x6803000A)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: ComAliasName("stdole.OLE_COLOR"), In]
            [DispId(0x6803000A)]
            set;
        }

        [DispId(0x68030009)]
        BelmeNo.eBorderStyle BorderStyle
        {
            [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030009)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030009)]
            [param: In]
            set;
        }

        [DispId(0x68030008)]
        bool DrawCheckPattern { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030008)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030008)][param: In] set; }

        [DispId(0x68030007)]
        bool Enabled { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030007)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030007)][param: In] set; }

        [DispId(0x68030006)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint MaskColor
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: ComAliasName("stdole.OLE_COLOR")]
            [DispId(0x68030006)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: ComAliasName("stdole.OLE_COLOR"), In]
            [DispId(0x68030006)]
            set;
        }

        /// <summary>
        /// Picture-typed properties pass COM interface pointers, not copies.
        /// </summary>
        [DispId(0x68030005)]
        stdole.StdPicture MouseIcon
        {
            [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030005)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030005)]
            [param: In, MarshalAs(UnmanagedType.Interface)]
            set;
        }

        [DispId(0x68030004)]
        VBRUN.MousePointerConstants MousePointer
        {
            [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030004)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030004)]
            [param: In]
            set;
        }

        [DispId(0x68030003)]
        stdole.StdPicture Picture
        {
            [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030003)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030003)]
            [param: In, MarshalAs(UnmanagedType.Interface)]
            set;
        }

        [DispId(0x68030002)]
        bool Stretch { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030002)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030002)][param: In] set; }

        /// <summary>
        /// ToolTipText and URLPicture marshal strings as BSTRs in both directions.
        /// </summary>
        [DispId(0x68030001)]
        string ToolTipText
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            [DispId(0x68030001)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(0x68030001)]
            [param: In, MarshalAs(UnmanagedType.BStr)]
            set;
        }

        [DispId(0x68030000)]
        string URLPicture
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            [DispId(0x68030000)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(0x68030000)]
            [param: In, MarshalAs(UnmanagedType.BStr)]
            set;
        }

        /// <summary>
        /// Methods start after the last property accessor slot, in the same order as in
        /// TransImg___v4.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003000C)]
        void AboutBox();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003000D)]
        void Cls();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003000E)]
        int Point([In] int X, [In] int Y);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003000F)]
        void PiSet([In] int X, [In] int Y, [In] int Color);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030010)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string Version();
        /// <summary>
        /// Placed after the methods to keep its slots after Version, matching the v4 layout.
        /// </summary>
        [DispId(0x68030011)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint CheckColor { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030011)][return: ComAliasName("stdole.OLE_COLOR")] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030011)][param: In, ComAliasName("stdole.OLE_COLOR")] set; }

        [DispId(0x68030012)]
        bool Transparent { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030012)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030012)][param: In] set; }

        /// <summary>
        /// Read-only handle properties with one slot each; the declaration order hDC then hwnd
        /// fixes their slots regardless of DispId.
        /// </summary>
        [DispId(0x68030014)]
        int hDC { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030014)] get; }
        [DispId(0x68030013)]
        int hwnd { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030013)] get; }

        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030015)]
        void Refresh();

        [DispId(0x68030018)]
        bool FlipHoriz { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030018)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030018)][param: In] set; }

        [DispId(0x68030017)]
        bool FlipVert { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030017)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030017)][param: In] set; }

        /// <summary>
        /// Declared last among the properties so its two slots precede VBVersion.
        /// </summary>
        [DispId(0x68030016)]
        string URLMouseIcon { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030016)][return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68030016)][param: In, MarshalAs(UnmanagedType.BStr)] set; }



        /// <summary>
        /// Hidden method returning a BSTR; as the final declared member it occupies the last vtable
        /// slot this wrapper uses.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden), DispId(0x60030019)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string VBVersion();

    }
}
