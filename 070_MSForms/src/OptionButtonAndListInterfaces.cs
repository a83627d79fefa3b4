/*
 * Declares two COM-imported dual interfaces through which managed code drives an option-button
 * control and a list control. Each method is a stub that the runtime supplies. A call goes either
 * through the vtable slot that matches the method's position in its interface, or late-bound
 * through IDispatch using its DispId. Properties appear as get_/set_/let_ method pairs that share
 * one DispId, and VARIANT values cross the boundary as object. Both interfaces repeat the same
 * sizing, positioning and focus members. The list interface then adds column binding, indexed cell
 * access and item editing.
 */
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Runtime.Versioning;
using System.Security;
using System;
using System.Security.Permissions;

#pragma warning disable 1591

namespace MSForms
{
	/// <summary>
	/// The runtime builds this interface's vtable from the order of the members declared here, so
	/// reordering, inserting or removing a member shifts every later slot and sends calls to the
	/// wrong native method. DefaultMember("Value") lets default-member access resolve to Value,
	/// which also carries DispId(0) below. FHidden keeps the interface out of type browsers, and
	/// FDual allows both vtable and IDispatch calls.
	/// </summary>
	[ComImport, DefaultMember("Value"), Guid("8BD21D53-EC42-11CE-9E0D-00AA006002F3"),
	 TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FHidden)]
	public interface IMdcOptionButton : IMdcCheckBox
	{
		/// <summary>
		/// No member uses PreserveSig, so a failing HRESULT from the control surfaces as a
		/// COMException rather than a return code. The _Get forms therefore hand back their integer
		/// through an out parameter.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610743816)]
		void _SetHeight([In] int Height);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610743817)]
		void _GetHeight(out int Height);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610743825)]
		void _SetLeft([In] int Left);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610743826)]
		void _GetLeft(out int Left);

		/// <summary>
		/// Only getters exist for the Old* values, so they are read-only through this interface.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610743831)]
		void _GetOldHeight(out int OldHeight);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610743833)]
		void _GetOldLeft(out int OldLeft);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610743835)]
		void _GetOldTop(out int OldTop);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610743837)]
		void _GetOldWidth(out int OldWidth);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610743851)]
		void _SetTop([In] int Top);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610743852)]
		void _GetTop(out int Top);

		/// <summary>
		/// [In] on a ref VARIANT passes a pointer for the control to read, but the runtime does not
		/// copy any change back into the caller's object.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), SpecialName,
		 TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FDisplayBind | TypeLibFuncFlags.FBindable),
		 DispId(-2147385328)]
		void set_BoundValue([In] [MarshalAs(UnmanagedType.Struct)] ref object BoundValue);

		/// <summary>
		/// This getter shares DispId -2147385328 with set_BoundValue. A late-bound caller reaches
		/// one or the other by the invoke kind (property get or put), not by a separate id.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), SpecialName, DispId(-2147385328),
		 TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FDisplayBind | TypeLibFuncFlags.FBindable)]
		[return: MarshalAs(UnmanagedType.Struct)]
		object get_BoundValue();

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610743859)]
		void _SetWidth([In] int Width);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610743860)]
		void _GetWidth(out int Width);

		/// <summary>
		/// Each of the five arguments is an optional VARIANT. A C# caller omits one by passing
		/// Type.Missing (Missing.Value), which reaches the control as a missing parameter instead
		/// of an empty value. For example, Move(10, Type.Missing, ...) supplies only Left. The
		/// untyped _Move further down requires all four integers and has no Layout argument.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(-2147385088)]
		void Move([In] [MarshalAs(UnmanagedType.Struct)] [Optional] object Left,
		          [MarshalAs(UnmanagedType.Struct)] [In] [Optional] object Top,
		          [In] [Optional] [MarshalAs(UnmanagedType.Struct)] object Width,
		          [MarshalAs(UnmanagedType.Struct)] [In] [Optional] object Height,
		          [MarshalAs(UnmanagedType.Struct)] [Optional] [In] object Layout);

		/// <summary>
		/// zPosition is an optional VARIANT here, while _ZOrder takes the fmZOrder enum directly.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(-2147385083)]
		void ZOrder([MarshalAs(UnmanagedType.Struct)] [In] [Optional] object zPosition);

		/// <summary>
		/// FHidden only removes Select from browsers; it remains callable through the vtable.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(-2147385086),
		 TypeLibFunc(TypeLibFuncFlags.FHidden)]
		void Select([In] bool SelectInGroup);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(-2147385085)]
		void SetFocus();

		/// <summary>
		/// Unlike the _Get methods above, _GethWnd and _GetID return their value directly rather
		/// than through an out parameter.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610743867)]
		int _GethWnd();

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610743868)]
		int _GetID();

		/// <summary>
		/// All four positions are required int values, so there is no way to leave one unchanged as
		/// Move allows.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610743869)]
		void _Move([In] int Left, [In] int Top, [In] int Width, [In] int Height);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610743870)]
		void _ZOrder([In] fmZOrder zPosition);

		/// <summary>
		/// Only the let form is declared here, taking a StdPicture interface pointer, so MouseIcon
		/// cannot be read back through this interface. The same holds for Picture below.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), SpecialName, DispId(-522),
		 TypeLibFunc(TypeLibFuncFlags.FBindable)]
		void let_MouseIcon([MarshalAs(UnmanagedType.Interface)] [In] stdole.StdPicture MouseIcon);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), SpecialName, DispId(-523),
		 TypeLibFunc(TypeLibFuncFlags.FBindable)]
		void let_Picture([MarshalAs(UnmanagedType.Interface)] [In] stdole.StdPicture Picture);

		/// <summary>
		/// DispId(0) makes Value the member that IDispatch invokes when no name is given. The
		/// ImmediateBind, DefaultBind and DisplayBind flags mark it as the bindable property that
		/// represents the control.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), SpecialName,
		 TypeLibFunc(TypeLibFuncFlags.FImmediateBind | TypeLibFuncFlags.FDefaultBind | TypeLibFuncFlags.FDisplayBind | TypeLibFuncFlags.FBindable),
		 DispId(0)]
		void set_Value([In] [MarshalAs(UnmanagedType.Struct)] ref object Value);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), SpecialName, DispId(0),
		 TypeLibFunc(TypeLibFuncFlags.FImmediateBind | TypeLibFuncFlags.FDefaultBind | TypeLibFuncFlags.FDisplayBind | TypeLibFuncFlags.FBindable)]
		[return: MarshalAs(UnmanagedType.Struct)]
		object get_Value();
	}

	/// <summary>
	/// FNonExtensible means IDispatch exposes no members beyond those described. Unlike
	/// IMdcOptionButton, there is no DefaultMember attribute, although get_Value and set_Value
	/// still carry DispId(0). The vtable-order rule stated for the option button applies here too.
	/// </summary>
	[ComImport, Guid("8BD21D23-EC42-11CE-9E0D-00AA006002F3"),
	 TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDual)]
	public interface IMdcList : IControl
	{
		/// <summary>
		/// These sizing, positioning and focus members use the same DispIds as in IMdcOptionButton,
		/// so a late-bound caller resolves them identically on either control.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610743816)]
		void _SetHeight([In] int Height);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610743817)]
		void _GetHeight(out int Height);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610743825)]
		void _SetLeft([In] int Left);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610743826)]
		void _GetLeft(out int Left);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610743831)]
		void _GetOldHeight(out int OldHeight);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610743833)]
		void _GetOldLeft(out int OldLeft);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610743835)]
		void _GetOldTop(out int OldTop);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610743837)]
		void _GetOldWidth(out int OldWidth);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610743851)]
		void _SetTop([In] int Top);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610743852)]
		void _GetTop(out int Top);

		/// <summary>
		/// Same hidden BoundValue pair as on the option button, again sharing one DispId between
		/// get and put.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), SpecialName,
		 TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FDisplayBind | TypeLibFuncFlags.FBindable),
		 DispId(-2147385328)]
		void set_BoundValue([In] [MarshalAs(UnmanagedType.Struct)] ref object BoundValue);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), SpecialName,
		 TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FDisplayBind | TypeLibFuncFlags.FBindable),
		 DispId(-2147385328)]
		[return: MarshalAs(UnmanagedType.Struct)]
		object get_BoundValue();

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610743859)]
		void _SetWidth([In] int Width);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610743860)]
		void _GetWidth(out int Width);

		/// <summary>
		/// The optional-argument rule is the same as for the option button's Move: pass
		/// Type.Missing for any coordinate to leave it out.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(-2147385088)]
		void Move([In] [MarshalAs(UnmanagedType.Struct)] [Optional] object Left,
		          [MarshalAs(UnmanagedType.Struct)] [In] [Optional] object Top,
		          [Optional] [In] [MarshalAs(UnmanagedType.Struct)] object Width,
		          [Optional] [MarshalAs(UnmanagedType.Struct)] [In] object Height,
		          [Optional] [MarshalAs(UnmanagedType.Struct)] [In] object Layout);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(-2147385083)]
		void ZOrder([Optional] [MarshalAs(UnmanagedType.Struct)] [In] object zPosition);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), TypeLibFunc(TypeLibFuncFlags.FHidden),
		 DispId(-2147385086)]
		void Select([In] bool SelectInGroup);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(-2147385085)]
		void SetFocus();

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610743867)]
		int _GethWnd();

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610743868)]
		int _GetID();

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610743869)]
		void _Move([In] int Left, [In] int Top, [In] int Width, [In] int Height);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(1610743870)]
		void _ZOrder([In] fmZOrder zPosition);

		/// <summary>
		/// BoundColumn travels as a VARIANT in both directions, so the declaration fixes no numeric
		/// type.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), SpecialName, TypeLibFunc(TypeLibFuncFlags.FBindable),
		 DispId(501)]
		void set_BoundColumn([In] [MarshalAs(UnmanagedType.Struct)] ref object BoundColumn);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), SpecialName, DispId(501),
		 TypeLibFunc(TypeLibFuncFlags.FBindable)]
		[return: MarshalAs(UnmanagedType.Struct)]
		object get_BoundColumn();

		/// <summary>
		/// FNonBrowsable hides ListIndex from property browsers, but it stays fully readable and
		/// writable here.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), SpecialName, DispId(-526),
		 TypeLibFunc(TypeLibFuncFlags.FNonBrowsable | TypeLibFuncFlags.FBindable)]
		void set_ListIndex([In] [MarshalAs(UnmanagedType.Struct)] ref object ListIndex);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), SpecialName, DispId(-526),
		 TypeLibFunc(TypeLibFuncFlags.FNonBrowsable | TypeLibFuncFlags.FBindable)]
		[return: MarshalAs(UnmanagedType.Struct)]
		object get_ListIndex();

		/// <summary>
		/// ListWidth is hidden from browsers yet keeps both get and put.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), SpecialName, DispId(606),
		 TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FBindable)]
		void set_ListWidth([In] [MarshalAs(UnmanagedType.Struct)] ref object ListWidth);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), SpecialName, DispId(606),
		 TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FBindable)]
		[return: MarshalAs(UnmanagedType.Struct)]
		object get_ListWidth();

		/// <summary>
		/// As on the option button, MouseIcon has only a let accessor taking a StdPicture.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), SpecialName, TypeLibFunc(TypeLibFuncFlags.FBindable),
		 DispId(-522)]
		void let_MouseIcon([In] [MarshalAs(UnmanagedType.Interface)] stdole.StdPicture MouseIcon);

		/// <summary>
		/// TextColumn, like BoundColumn, is passed as a VARIANT with [In] ref, so the caller's
		/// object is not updated.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), SpecialName, DispId(502),
		 TypeLibFunc(TypeLibFuncFlags.FBindable)]
		void set_TextColumn([In] [MarshalAs(UnmanagedType.Struct)] ref object TextColumn);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), SpecialName, DispId(502),
		 TypeLibFunc(TypeLibFuncFlags.FBindable)]
		[return: MarshalAs(UnmanagedType.Struct)]
		object get_TextColumn();

		/// <summary>
		/// TopIndex pairs get and put on DispId 611.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), SpecialName, DispId(611),
		 TypeLibFunc(TypeLibFuncFlags.FBindable)]
		void set_TopIndex([In] [MarshalAs(UnmanagedType.Struct)] ref object TopIndex);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), SpecialName, DispId(611),
		 TypeLibFunc(TypeLibFuncFlags.FBindable)]
		[return: MarshalAs(UnmanagedType.Struct)]
		object get_TopIndex();

		/// <summary>
		/// DispId(0) marks Value as the list's default dispatch member.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), SpecialName, DispId(0),
		 TypeLibFunc(TypeLibFuncFlags.FImmediateBind | TypeLibFuncFlags.FDefaultBind | TypeLibFuncFlags.FDisplayBind | TypeLibFuncFlags.FBindable)]
		void set_Value([In] [MarshalAs(UnmanagedType.Struct)] ref object Value);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), SpecialName, DispId(0),
		 TypeLibFunc(TypeLibFuncFlags.FImmediateBind | TypeLibFuncFlags.FDefaultBind | TypeLibFuncFlags.FDisplayBind | TypeLibFuncFlags.FBindable)]
		[return: MarshalAs(UnmanagedType.Struct)]
		object get_Value();

		/// <summary>
		/// Column is an indexed property whose column argument comes first and whose index comes
		/// second, both optional ref VARIANTs. Swapping the two addresses a different cell.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), SpecialName, TypeLibFunc(TypeLibFuncFlags.FNonBrowsable),
		 DispId(-529)]
		[return: MarshalAs(UnmanagedType.Struct)]
		object get_Column([Optional] [In] [MarshalAs(UnmanagedType.Struct)] ref object pvargColumn,
		                  [MarshalAs(UnmanagedType.Struct)] [In] [Optional] ref object pvargIndex);

		/// <summary>
		/// In the indexed setter the new value comes last, after the same column-then-index pair
		/// that get_Column takes.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), SpecialName, DispId(-529),
		 TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
		void set_Column([In] [Optional] [MarshalAs(UnmanagedType.Struct)] ref object pvargColumn,
		                [In] [Optional] [MarshalAs(UnmanagedType.Struct)] ref object pvargIndex,
		                [In] [Optional] [MarshalAs(UnmanagedType.Struct)] ref object pvargValue);

		/// <summary>
		/// List takes its arguments in the opposite order from Column: index first, then column.
		/// Calls must follow each method's own parameter order, for example get_List(ref row, ref
		/// col) against get_Column(ref col, ref row).
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), SpecialName, TypeLibFunc(TypeLibFuncFlags.FNonBrowsable),
		 DispId(-528)]
		[return: MarshalAs(UnmanagedType.Struct)]
		object get_List([Optional] [MarshalAs(UnmanagedType.Struct)] [In] ref object pvargIndex,
		                [In] [Optional] [MarshalAs(UnmanagedType.Struct)] ref object pvargColumn);

		/// <summary>
		/// The value to store is again the final argument, after index and column.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), SpecialName, DispId(-528),
		 TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)]
		void set_List([In] [Optional] [MarshalAs(UnmanagedType.Struct)] ref object pvargIndex,
		              [In] [Optional] [MarshalAs(UnmanagedType.Struct)] ref object pvargColumn,
		              [In] [Optional] [MarshalAs(UnmanagedType.Struct)] ref object pvargValue);

		/// <summary>
		/// Both arguments are optional ref VARIANTs, so a caller can pass Type.Missing for the
		/// index. The call is then made without a position.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(-553)]
		void AddItem([In] [Optional] [MarshalAs(UnmanagedType.Struct)] ref object pvargItem,
		             [MarshalAs(UnmanagedType.Struct)] [In] [Optional] ref object pvargIndex);

		/// <summary>
		/// Clear takes no arguments.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(-554)]
		void Clear();

		/// <summary>
		/// Unlike AddItem, RemoveItem's index is not optional, so a value must always be supplied.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), DispId(-555)]
		void RemoveItem([In] [MarshalAs(UnmanagedType.Struct)] ref object pvargIndex);
	}
}
