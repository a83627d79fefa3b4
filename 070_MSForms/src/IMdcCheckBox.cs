/*
 * Declares the COM interface for a check box control. It carries the same position, size, focus
 * and ordering members, under the same DispIds, as the label interface, and adds a Value property.
 * Calls go through COM interop to the native object, and the Dual flags mean the declaration order
 * of the members fixes their vtable slots. Getters for coordinates return their result in out
 * parameters. Move and ZOrder take VARIANT arguments that may be left out.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using stdole;

namespace MSForms;

[Guid("8BD21D43-EC42-11CE-9E0D-00AA006002F3")]
[System.Reflection.DefaultMember("Value")]
[ComImport]
[TypeLibType((short)0x10C0)]
public interface IMdcCheckBox : IControl
{
	[DispId(0x60020008)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	void _SetHeight([In] int Height);

	[DispId(0x60020009)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	void _GetHeight(out int Height);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(0x60020011)]
	void _SetLeft([In] int Left);

	[DispId(0x60020012)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	void _GetLeft(out int Left);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(0x60020017)]
	void _GetOldHeight(out int OldHeight);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(0x60020019)]
	void _GetOldLeft(out int OldLeft);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(0x6002001B)]
	void _GetOldTop(out int OldTop);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(0x6002001D)]
	void _GetOldWidth(out int OldWidth);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(0x6002002B)]
	void _SetTop([In] int Top);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(0x6002002C)]
	void _GetTop(out int Top);

	/// <summary>
	/// BoundValue uses the same DispId for put and get. Its Hidden, DisplayBind and Bindable flags
	/// match the label interface.
	/// </summary>
	[TypeLibFunc((short)0x54)]
	[SpecialName]
	[DispId(-2147385328)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	void set_BoundValue([In][MarshalAs(UnmanagedType.Struct)] ref object BoundValue);

	[TypeLibFunc((short)0x54)]
	[SpecialName]
	[DispId(-2147385328)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	[return: MarshalAs(UnmanagedType.Struct)]
	object get_BoundValue();

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(0x60020033)]
	void _SetWidth([In] int Width);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(0x60020034)]
	void _GetWidth(out int Width);

	/// <summary>
	/// Omitted VARIANT arguments are passed as missing, so only the supplied ones take effect on
	/// the native side.
	/// </summary>
	[DispId(-2147385088)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	void Move([In][Optional][MarshalAs(UnmanagedType.Struct)] object Left, [In][Optional][MarshalAs(UnmanagedType.Struct)] object Top, [In][Optional][MarshalAs(UnmanagedType.Struct)] object Width, [In][Optional][MarshalAs(UnmanagedType.Struct)] object Height, [In][Optional][MarshalAs(UnmanagedType.Struct)] object Layout);

	[DispId(-2147385083)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	void ZOrder([In][Optional][MarshalAs(UnmanagedType.Struct)] object zPosition);

	/// <summary>
	/// TypeLibFunc 0x40 hides Select from browsers, but it can still be called.
	/// </summary>
	[TypeLibFunc((short)0x40)]
	[DispId(-2147385086)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	void Select([In] bool SelectInGroup);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(-2147385085)]
	void SetFocus();

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(0x6002003B)]
	int _GethWnd();

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(0x6002003C)]
	int _GetID();

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(0x6002003D)]
	void _Move([In] int Left, [In] int Top, [In] int Width, [In] int Height);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(0x6002003E)]
	void _ZOrder([In] fmZOrder zPosition);

	/// <summary>
	/// Here the picture setters carry only the Bindable flag (4), while the label interface's also
	/// carry DisplayBind.
	/// </summary>
	[DispId(-522)]
	[SpecialName]
	[TypeLibFunc((short)4)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	void let_MouseIcon([In][MarshalAs(UnmanagedType.Interface)] StdPicture MouseIcon);

	[TypeLibFunc((short)4)]
	[SpecialName]
	[DispId(-523)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	void let_Picture([In][MarshalAs(UnmanagedType.Interface)] StdPicture Picture);

	/// <summary>
	/// DispId 0 is the standard default-member id, so a late-bound read or write of the object with
	/// no member name reaches Value. This agrees with DefaultMember("Value"). Flags 4148 mark it
	/// Bindable, DisplayBind, DefaultBind and ImmediateBind.
	/// </summary>
	[SpecialName]
	[DispId(0)]
	[TypeLibFunc((short)4148)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	void set_Value([In][MarshalAs(UnmanagedType.Struct)] ref object Value);

	/// <summary>
	/// Value is returned as a VARIANT, so callers receive an object and must check its runtime type
	/// before converting it.
	/// </summary>
	[TypeLibFunc((short)4148)]
	[SpecialName]
	[DispId(0)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	[return: MarshalAs(UnmanagedType.Struct)]
	object get_Value();
}
