/*
 * Declares the COM interface through which managed code drives a label control, where every call
 * crosses the runtime's COM interop to the native object and none has a managed body. Position and
 * size move as plain ints through paired _Set and _Get methods, and the getters hand their result
 * back in an out parameter. Move and ZOrder take optional VARIANT arguments, while _Move and
 * _ZOrder take typed ones. The Guid must equal the native interface identifier, or casting a COM
 * object to this interface fails.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using stdole;

namespace MSForms;

/// <summary>
/// TypeLibType 0x10C0 sets the Dispatchable, NonExtensible and Dual flags, so the members can be
/// reached both by DispId through IDispatch and through the vtable. For vtable calls, the
/// declaration order of the members fixes their slots, so reordering them changes which native
/// entry each method calls.
/// </summary>
[Guid("04598FC1-866C-11CF-AB7C-00AA00C08FCF")]
[System.Reflection.DefaultMember("Caption")]
[ComImport]
[TypeLibType((short)0x10C0)]
public interface ILabelControl : IControl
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

	/// <summary>
	/// The _GetOld members have no setters here, so these values can only be read.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(0x60020017)]
	void _GetOldHeight(out int OldHeight);

	[DispId(0x60020019)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	void _GetOldLeft(out int OldLeft);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(0x6002001B)]
	void _GetOldTop(out int OldTop);

	[DispId(0x6002001D)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	void _GetOldWidth(out int OldWidth);

	[DispId(0x6002002B)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	void _SetTop([In] int Top);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(0x6002002C)]
	void _GetTop(out int Top);

	/// <summary>
	/// The setter and getter share one DispId, and IDispatch tells them apart by invoke kind.
	/// TypeLibFunc 0x54 marks them Hidden, DisplayBind and Bindable.
	/// </summary>
	[SpecialName]
	[TypeLibFunc((short)0x54)]
	[DispId(-2147385328)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	void set_BoundValue([In][MarshalAs(UnmanagedType.Struct)] ref object BoundValue);

	[DispId(-2147385328)]
	[SpecialName]
	[TypeLibFunc((short)0x54)]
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
	/// Every argument is marshalled as a VARIANT. Arguments a C# caller leaves out are passed as
	/// missing values, so the native side chooses what to use for them.
	/// </summary>
	[DispId(-2147385088)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	void Move([In][Optional][MarshalAs(UnmanagedType.Struct)] object Left, [In][Optional][MarshalAs(UnmanagedType.Struct)] object Top, [In][Optional][MarshalAs(UnmanagedType.Struct)] object Width, [In][Optional][MarshalAs(UnmanagedType.Struct)] object Height, [In][Optional][MarshalAs(UnmanagedType.Struct)] object Layout);

	[DispId(-2147385083)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	void ZOrder([In][Optional][MarshalAs(UnmanagedType.Struct)] object zPosition);

	[DispId(-2147385086)]
	[TypeLibFunc((short)0x40)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	void Select([In] bool SelectInGroup);

	[DispId(-2147385085)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	void SetFocus();

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(0x6002003B)]
	int _GethWnd();

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(0x6002003C)]
	int _GetID();

	/// <summary>
	/// Unlike Move, this overload requires all four coordinates.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(0x6002003D)]
	void _Move([In] int Left, [In] int Top, [In] int Width, [In] int Height);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(0x6002003E)]
	void _ZOrder([In] fmZOrder zPosition);

	/// <summary>
	/// The let_ form assigns the picture through its interface pointer. No getter for it is
	/// declared in this interface.
	/// </summary>
	[SpecialName]
	[DispId(-522)]
	[TypeLibFunc((short)0x14)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	void let_MouseIcon([In][MarshalAs(UnmanagedType.Interface)] StdPicture MouseIcon);

	[SpecialName]
	[TypeLibFunc((short)0x14)]
	[DispId(-523)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	void let_Picture([In][MarshalAs(UnmanagedType.Interface)] StdPicture pPicture);
}
