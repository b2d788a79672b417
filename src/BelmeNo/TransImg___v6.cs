/*
 * Declares a COM interface through which managed code reads and sets a picture control's
 * properties and calls its methods. No member has a managed body: every accessor and method is
 * marked InternalCall with the Runtime code type, so the runtime forwards each call to the
 * underlying COM object. There is no InterfaceType attribute, so the interface is treated as dual.
 * Early-bound calls therefore go by vtable slot in declaration order, while the DispId on each
 * member serves late-bound callers. Colors travel as OLE_COLOR values held in uint, strings as
 * BSTRs, and pictures as StdPicture interface pointers.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using stdole;
using VBRUN;

namespace BelmeNo
{
	/// <summary>
	/// The Guid must equal the IID the COM object accepts in QueryInterface; with any other value,
	/// casting the object to this interface fails.
	/// </summary>
	[ComImport]
	[Guid("04B5CFA2-8FA7-11D2-8C74-F76767315531")]
	[TypeLibType(TypeLibTypeFlags.FHidden)]
	public interface TransImg___v6
	{
		/// <summary>
		/// Members are declared in vtable order, not DispId order. The properties count down from
		/// 1745027083, the methods follow, and later members such as CheckColor resume with higher
		/// DispIds. Inserting, removing or reordering any member shifts the slot of every member
		/// after it.
		/// </summary>
		[DispId(1745027083)]
		bool AutoSize
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745027083)]
			get;
			// The value is marked [In], so it is marshaled to the COM side only and nothing is
			// copied back.
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745027083)]
			[param: In]
			set;
		}

		[DispId(1745027082)]
		[ComAliasName("stdole.OLE_COLOR")]
		uint BackColor
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745027082)]
			[return: ComAliasName("stdole.OLE_COLOR")]
			get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745027082)]
			[param: In]
			[param: ComAliasName("stdole.OLE_COLOR")]
			set;
		}

		/// <summary>
		/// Crosses the boundary as the enum's integer value: 0 for None, 1 for FixedSingle.
		/// </summary>
		[DispId(1745027081)]
		eBorderStyle BorderStyle
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745027081)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745027081)]
			[param: In]
			set;
		}

		[DispId(1745027080)]
		bool DrawCheckPattern
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745027080)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745027080)]
			[param: In]
			set;
		}

		[DispId(1745027079)]
		bool Enabled
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745027079)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745027079)]
			[param: In]
			set;
		}

		[DispId(1745027078)]
		[ComAliasName("stdole.OLE_COLOR")]
		uint MaskColor
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745027078)]
			[return: ComAliasName("stdole.OLE_COLOR")]
			get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745027078)]
			[param: In]
			[param: ComAliasName("stdole.OLE_COLOR")]
			set;
		}

		/// <summary>
		/// Marshaled as a COM interface pointer in both directions, so the getter hands back a
		/// reference to a picture object rather than image data.
		/// </summary>
		[DispId(1745027077)]
		StdPicture MouseIcon
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745027077)]
			[return: MarshalAs(UnmanagedType.Interface)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745027077)]
			[param: In]
			[param: MarshalAs(UnmanagedType.Interface)]
			set;
		}

		[DispId(1745027076)]
		MousePointerConstants MousePointer
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745027076)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745027076)]
			[param: In]
			set;
		}

		[DispId(1745027075)]
		StdPicture Picture
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745027075)]
			[return: MarshalAs(UnmanagedType.Interface)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745027075)]
			[param: In]
			[param: MarshalAs(UnmanagedType.Interface)]
			set;
		}

		[DispId(1745027074)]
		bool Stretch
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745027074)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745027074)]
			[param: In]
			set;
		}

		/// <summary>
		/// Marshaling converts a managed string to a BSTR on set, and a returned BSTR back to a
		/// managed string on get.
		/// </summary>
		[DispId(1745027073)]
		string ToolTipText
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745027073)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745027073)]
			[param: In]
			[param: MarshalAs(UnmanagedType.BStr)]
			set;
		}

		[DispId(1745027072)]
		string URLPicture
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745027072)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745027072)]
			[param: In]
			[param: MarshalAs(UnmanagedType.BStr)]
			set;
		}

		/// <summary>
		/// Without PreserveSig, a failing HRESULT from any of these methods is raised as a managed
		/// exception instead of being returned.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1610809356)]
		void AboutBox();

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1610809357)]
		void Cls();

		/// <summary>
		/// Both coordinates and the result are 32-bit signed ints.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1610809358)]
		int Point([In] int X, [In] int Y);

		/// <summary>
		/// Color is a signed int here, unlike the uint used by the OLE_COLOR properties, so a color
		/// above int.MaxValue needs an unchecked cast first.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1610809359)]
		void PiSet([In] int X, [In] int Y, [In] int Color);

		/// <summary>
		/// The managed return value is the COM method's BSTR out-parameter; the HRESULT itself is
		/// hidden.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1610809360)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string Version();

		/// <summary>
		/// Placed after the methods despite its higher DispId, because this position is its vtable
		/// slot.
		/// </summary>
		[DispId(1745027089)]
		[ComAliasName("stdole.OLE_COLOR")]
		uint CheckColor
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745027089)]
			[return: ComAliasName("stdole.OLE_COLOR")]
			get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745027089)]
			[param: In]
			[param: ComAliasName("stdole.OLE_COLOR")]
			set;
		}

		[DispId(1745027090)]
		bool Transparent
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745027090)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745027090)]
			[param: In]
			set;
		}

		/// <summary>
		/// Only a getter is declared, so hDC and hwnd are read-only from managed code, each as a
		/// 32-bit int.
		/// </summary>
		[DispId(1745027092)]
		int hDC
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745027092)]
			get;
		}

		[DispId(1745027091)]
		int hwnd
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745027091)]
			get;
		}

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1610809365)]
		void Refresh();

		/// <summary>
		/// FlipHoriz comes before FlipVert even though its DispId is higher, again following slot
		/// order.
		/// </summary>
		[DispId(1745027096)]
		bool FlipHoriz
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745027096)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745027096)]
			[param: In]
			set;
		}

		[DispId(1745027095)]
		bool FlipVert
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745027095)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745027095)]
			[param: In]
			set;
		}

		[DispId(1745027094)]
		string URLMouseIcon
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745027094)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745027094)]
			[param: In]
			[param: MarshalAs(UnmanagedType.BStr)]
			set;
		}

		/// <summary>
		/// FHidden keeps VBVersion out of type-library browsing, but it can still be called through
		/// this interface.
		/// </summary>
		[TypeLibFunc(TypeLibFuncFlags.FHidden)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1610809369)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string VBVersion();
	}
}
