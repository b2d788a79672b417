/*
 * Declares the COM contract for an image control so that managed code can drive an existing COM
 * object, either through the vtable or through IDispatch by DispId. None of these members has a
 * managed body; the runtime turns each call into a COM call. Each get or set accessor, and each
 * method, takes a vtable slot in declaration order, while late-bound callers find members by
 * DispId alone. Code obtains the interface by casting a COM object of the control to this type.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace BelmeNo
{
	/// <summary>
	/// Dual default interface of the control. Its DispIds must equal the matching ones in
	/// TransImg___v6.
	/// </summary>
	[ComImport]
	[Guid("0BBE8DBA-A4E1-11D2-8C74-880DF061F87B")]
	[TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
	public interface _TransImg
	{
		/// <summary>
		/// The properties sit in the slots TransImg___v6 gives them, between the methods: the
		/// declaration order fixes the vtable layout.
		/// </summary>
		[DispId(1745027083)]
		bool AutoSize { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)][DispId(1745027083)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)][DispId(1745027083)][param: In] set; }

		/// <summary>
		/// The uint carries a 32-bit OLE_COLOR, and ComAliasName keeps the stdole alias visible to
		/// type-library tools.
		/// </summary>
		[DispId(1745027082)]
		[ComAliasName("stdole.OLE_COLOR")]
		uint BackColor { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)][DispId(1745027082)][return: ComAliasName("stdole.OLE_COLOR")] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)][DispId(1745027082)][param: In, ComAliasName("stdole.OLE_COLOR")] set; }

		/// <summary>
		/// The eBorderStyle enum crosses as its underlying integer, so the control decides which
		/// values it accepts.
		/// </summary>
		[DispId(1745027081)]
		eBorderStyle BorderStyle { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)][DispId(1745027081)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)][DispId(1745027081)][param: In] set; }

		/// <summary>
		/// Managed bool on a COM interface crosses as VARIANT_BOOL by default, which fits this dual
		/// interface.
		/// </summary>
		[DispId(1745027080)]
		bool DrawCheckPattern { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)][DispId(1745027080)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)][DispId(1745027080)][param: In] set; }

		[DispId(1745027079)]
		bool Enabled { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)][DispId(1745027079)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)][DispId(1745027079)][param: In] set; }

		/// <summary>
		/// Stored as OLE_COLOR just like BackColor.
		/// </summary>
		[DispId(1745027078)]
		[ComAliasName("stdole.OLE_COLOR")]
		uint MaskColor { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)][DispId(1745027078)][return: ComAliasName("stdole.OLE_COLOR")] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)][DispId(1745027078)][param: In, ComAliasName("stdole.OLE_COLOR")] set; }

		/// <summary>
		/// MarshalAs Interface passes the StdPicture as a raw interface pointer in both directions.
		/// </summary>
		[DispId(1745027077)]
		stdole.StdPicture MouseIcon { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)][DispId(1745027077)][return: MarshalAs(UnmanagedType.Interface)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)][DispId(1745027077)][param: In, MarshalAs(UnmanagedType.Interface)] set; }

		[DispId(1745027076)]
		VBRUN.MousePointerConstants MousePointer { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)][DispId(1745027076)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)][DispId(1745027076)][param: In] set; }

		/// <summary>
		/// Same marshaling as MouseIcon: a StdPicture interface pointer in and out.
		/// </summary>
		[DispId(1745027075)]
		stdole.StdPicture Picture { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)][DispId(1745027075)][return: MarshalAs(UnmanagedType.Interface)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)][DispId(1745027075)][param: In, MarshalAs(UnmanagedType.Interface)] set; }

		[DispId(1745027074)]
		bool Stretch { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)][DispId(1745027074)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)][DispId(1745027074)][param: In] set; }

		/// <summary>
		/// The string crosses as a BSTR, and the interop marshaler allocates it and frees it on
		/// each call.
		/// </summary>
		[DispId(1745027073)]
		string ToolTipText { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)][DispId(1745027073)][return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)][DispId(1745027073)][param: In, MarshalAs(UnmanagedType.BStr)] set; }

		/// <summary>
		/// Also a BSTR property, with the same marshaling as ToolTipText.
		/// </summary>
		[DispId(1745027072)]
		string URLPicture { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)][DispId(1745027072)][return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)][DispId(1745027072)][param: In, MarshalAs(UnmanagedType.BStr)] set; }

		/// <summary>
		/// The methods sit between the two groups of properties, so adding or moving a member here
		/// shifts the slots of CheckColor and every member declared after it.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1610809356)]
		void AboutBox();

		[DispId(1610809357)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void Cls();

		/// <summary>
		/// Returns a plain int and not an OLE_COLOR-aliased uint.
		/// </summary>
		[DispId(1610809358)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int Point([In] int X, [In] int Y);

		/// <summary>
		/// Color is an int, unlike the uint color properties, so a uint OLE_COLOR value needs an
		/// unchecked cast before it is passed.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1610809359)]
		void PiSet([In] int X, [In] int Y, [In] int Color);

		/// <summary>
		/// The returned BSTR is turned into a managed string and then freed by the marshaler.
		/// </summary>
		[DispId(1610809360)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string Version();

		/// <summary>
		/// This DispId is higher than those of the properties declared earlier, yet the property
		/// sits after the methods; DispIds and vtable positions are independent, so both must stay
		/// as declared.
		/// </summary>
		[DispId(1745027089)]
		[ComAliasName("stdole.OLE_COLOR")]
		uint CheckColor { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)][DispId(1745027089)][return: ComAliasName("stdole.OLE_COLOR")] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)][DispId(1745027089)][param: In, ComAliasName("stdole.OLE_COLOR")] set; }

		[DispId(1745027090)]
		bool Transparent { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)][DispId(1745027090)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)][DispId(1745027090)][param: In] set; }

		/// <summary>
		/// Read-only, so it takes a single vtable slot; it is declared ahead of hwnd even though
		/// its DispId is larger.
		/// </summary>
		[DispId(1745027092)]
		int hDC { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)][DispId(1745027092)] get; }

		/// <summary>
		/// The handle arrives as a 32-bit int and has no setter.
		/// </summary>
		[DispId(1745027091)]
		int hwnd { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)][DispId(1745027091)] get; }

		/// <summary>
		/// DispId 1610809365 leaves a gap after Version's 1610809360; late-bound callers depend on
		/// the exact number, not on the sequence.
		/// </summary>
		[DispId(1610809365)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void Refresh();

		/// <summary>
		/// FlipHoriz has the larger DispId but comes before FlipVert, and that order sets their
		/// slots.
		/// </summary>
		[DispId(1745027096)]
		bool FlipHoriz { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)][DispId(1745027096)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)][DispId(1745027096)][param: In] set; }

		[DispId(1745027095)]
		bool FlipVert { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)][DispId(1745027095)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)][DispId(1745027095)][param: In] set; }

		/// <summary>
		/// A BSTR property like URLPicture, declared last among the properties.
		/// </summary>
		[DispId(1745027094)]
		string URLMouseIcon { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)][DispId(1745027094)][return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)][DispId(1745027094)][param: In, MarshalAs(UnmanagedType.BStr)] set; }

		/// <summary>
		/// Hidden, but it must stay declared because removing it changes the vtable layout.
		/// </summary>
		[DispId(1610809369)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string VBVersion();
	}
}
