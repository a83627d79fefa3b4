/*
 * Exposes a combo-box style control from the MSForms type library to managed code through COM
 * interop. Calls for position, list contents, selection, focus and the clipboard go through the
 * runtime's COM marshaling to the underlying COM object. Each property appears as a get_/set_ pair
 * of methods that share one DispId, so late-bound callers see a single property. Most values cross
 * as VARIANTs, so checking their types is left to the COM side.
 */
namespace MSForms {
    using System;
    using System.Reflection;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    
    
    /// <summary>
    /// ComImport with this Guid means there is no managed implementation. An instance comes from
    /// casting a COM object, and that cast works only if the object answers QueryInterface for this
    /// Guid. The interface is dual by default, so the order of declaration gives each method its
    /// vtable slot. Reordering, removing or inserting members sends calls to the wrong native
    /// function. DefaultMember names Value, which matches the DispId 0 accessors below.
    /// </summary>
    [TypeLibType(4288)]
    [DefaultMember("Value")]
    [Guid("8BD21D33-EC42-11CE-9E0D-00AA006002F3")]
    [ComImport()]
    public interface IMdcCombo : IControl {
        
        /// <summary>
        /// None of these methods has a body: InternalCall with the Runtime code type has the CLR
        /// route each call through the COM vtable. The underscore-prefixed methods pass plain ints
        /// and hand results back through out parameters, so reading the height is c._GetHeight(out
        /// h).
        /// </summary>
        [DispId(1610743816)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void _SetHeight([In()] int Height);
        
        [DispId(1610743817)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void _GetHeight(out int Height);
        
        [DispId(1610743825)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void _SetLeft([In()] int Left);
        
        [DispId(1610743826)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void _GetLeft(out int Left);
        
        /// <summary>
        /// The Old* values are read-only here; this interface declares no setter for any of them.
        /// </summary>
        [DispId(1610743831)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void _GetOldHeight(out int OldHeight);
        
        [DispId(1610743833)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void _GetOldLeft(out int OldLeft);
        
        [DispId(1610743835)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void _GetOldTop(out int OldTop);
        
        [DispId(1610743837)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void _GetOldWidth(out int OldWidth);
        
        [DispId(1610743851)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void _SetTop([In()] int Top);
        
        [DispId(1610743852)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void _GetTop(out int Top);
        
        /// <summary>
        /// SpecialName marks these as property accessors, and both carry the same DispId, so
        /// dispatch callers treat BoundValue as one property. The value is marshaled as a VARIANT
        /// (UnmanagedType.Struct on object) and passed by reference.
        /// </summary>
        [SpecialName()]
        [TypeLibFunc(84)]
        [DispId(-2147385328)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_BoundValue([In()] [MarshalAs(UnmanagedType.Struct)] ref object BoundValue);
        
        [SpecialName()]
        [TypeLibFunc(84)]
        [DispId(-2147385328)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_BoundValue();
        
        [DispId(1610743859)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void _SetWidth([In()] int Width);
        
        [DispId(1610743860)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void _GetWidth(out int Width);
        
        /// <summary>
        /// Every argument of Move is an optional VARIANT, so any subset of Left, Top, Width, Height
        /// and Layout can be sent. _Move below is the strict form and requires all four ints.
        /// </summary>
        [DispId(-2147385088)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Move([In(), Optional()] [MarshalAs(UnmanagedType.Struct)] object Left, [In(), Optional()] [MarshalAs(UnmanagedType.Struct)] object Top, [In(), Optional()] [MarshalAs(UnmanagedType.Struct)] object Width, [In(), Optional()] [MarshalAs(UnmanagedType.Struct)] object Height, [In(), Optional()] [MarshalAs(UnmanagedType.Struct)] object Layout);
        
        [DispId(-2147385083)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ZOrder([In(), Optional()] [MarshalAs(UnmanagedType.Struct)] object zPosition);
        
        [TypeLibFunc(64)]
        [DispId(-2147385086)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Select([In()] bool SelectInGroup);
        
        [DispId(-2147385085)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetFocus();
        
        /// <summary>
        /// These two getters return their int directly rather than through an out parameter, unlike
        /// the other underscore getters.
        /// </summary>
        [DispId(1610743867)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int _GethWnd();
        
        [DispId(1610743868)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int _GetID();
        
        [DispId(1610743869)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void _Move([In()] int Left, [In()] int Top, [In()] int Width, [In()] int Height);
        
        /// <summary>
        /// _ZOrder takes the typed fmZOrder enum, while ZOrder above takes an untyped optional
        /// VARIANT.
        /// </summary>
        [DispId(1610743870)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void _ZOrder([In()] fmZOrder zPosition);
        
        [SpecialName()]
        [TypeLibFunc(4)]
        [DispId(501)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_BoundColumn([In()] [MarshalAs(UnmanagedType.Struct)] ref object BoundColumn);
        
        [SpecialName()]
        [TypeLibFunc(4)]
        [DispId(501)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_BoundColumn();
        
        /// <summary>
        /// ListIndex, like the other list properties here, is typed object. The caller must convert
        /// the returned VARIANT, because nothing in this interface fixes its numeric type.
        /// </summary>
        [SpecialName()]
        [TypeLibFunc(1028)]
        [DispId(-526)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_ListIndex([In()] [MarshalAs(UnmanagedType.Struct)] ref object ListIndex);
        
        [SpecialName()]
        [TypeLibFunc(1028)]
        [DispId(-526)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_ListIndex();
        
        [SpecialName()]
        [TypeLibFunc(4)]
        [DispId(606)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_ListWidth([In()] [MarshalAs(UnmanagedType.Struct)] ref object ListWidth);
        
        [SpecialName()]
        [TypeLibFunc(4)]
        [DispId(606)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_ListWidth();
        
        /// <summary>
        /// MouseIcon has only a let_ accessor here. It takes a StdPicture marshaled as a COM
        /// interface pointer, and no getter is declared.
        /// </summary>
        [SpecialName()]
        [TypeLibFunc(4)]
        [DispId(-522)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void let_MouseIcon([In()] [MarshalAs(UnmanagedType.Interface)] stdole.StdPicture MouseIcon);
        
        [SpecialName()]
        [TypeLibFunc(4)]
        [DispId(502)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_TextColumn([In()] [MarshalAs(UnmanagedType.Struct)] ref object TextColumn);
        
        [SpecialName()]
        [TypeLibFunc(4)]
        [DispId(502)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_TextColumn();
        
        [SpecialName()]
        [TypeLibFunc(4)]
        [DispId(611)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_TopIndex([In()] [MarshalAs(UnmanagedType.Struct)] ref object TopIndex);
        
        [SpecialName()]
        [TypeLibFunc(4)]
        [DispId(611)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_TopIndex();
        
        /// <summary>
        /// DispId 0 makes Value the default dispatch member, in line with the DefaultMember
        /// attribute. Late-bound code that reads the control object itself therefore reaches these
        /// accessors.
        /// </summary>
        [SpecialName()]
        [TypeLibFunc(52)]
        [DispId(0)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_Value([In()] [MarshalAs(UnmanagedType.Struct)] ref object Value);
        
        [SpecialName()]
        [TypeLibFunc(52)]
        [DispId(0)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_Value();
        
        /// <summary>
        /// Column and List are indexed properties whose two arguments come in opposite orders.
        /// get_Column takes (column, index), while get_List takes (index, column), so swapping them
        /// silently addresses a different cell.
        /// </summary>
        [SpecialName()]
        [TypeLibFunc(1024)]
        [DispId(-529)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_Column([In(), Optional()] [MarshalAs(UnmanagedType.Struct)] ref object pvargColumn, [In(), Optional()] [MarshalAs(UnmanagedType.Struct)] ref object pvargIndex);
        
        [SpecialName()]
        [TypeLibFunc(1024)]
        [DispId(-529)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_Column([In(), Optional()] [MarshalAs(UnmanagedType.Struct)] ref object pvargColumn, [In(), Optional()] [MarshalAs(UnmanagedType.Struct)] ref object pvargIndex, [In(), Optional()] [MarshalAs(UnmanagedType.Struct)] ref object pvargValue);
        
        [SpecialName()]
        [TypeLibFunc(1024)]
        [DispId(-528)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_List([In(), Optional()] [MarshalAs(UnmanagedType.Struct)] ref object pvargIndex, [In(), Optional()] [MarshalAs(UnmanagedType.Struct)] ref object pvargColumn);
        
        /// <summary>
        /// set_List keeps get_List's (index, column) order and adds the new value as the third
        /// argument, as set_Column does for its own order.
        /// </summary>
        [SpecialName()]
        [TypeLibFunc(1024)]
        [DispId(-528)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_List([In(), Optional()] [MarshalAs(UnmanagedType.Struct)] ref object pvargIndex, [In(), Optional()] [MarshalAs(UnmanagedType.Struct)] ref object pvargColumn, [In(), Optional()] [MarshalAs(UnmanagedType.Struct)] ref object pvargValue);
        
        /// <summary>
        /// Both AddItem arguments are optional. What happens when the index is left out is decided
        /// by the COM object, not by this declaration.
        /// </summary>
        [DispId(-553)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void AddItem([In(), Optional()] [MarshalAs(UnmanagedType.Struct)] ref object pvargItem, [In(), Optional()] [MarshalAs(UnmanagedType.Struct)] ref object pvargIndex);
        
        [DispId(-554)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Clear();
        
        [DispId(1001)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void DropDown();
        
        /// <summary>
        /// Unlike AddItem's index, the RemoveItem index is required, and it is passed as a VARIANT
        /// by reference.
        /// </summary>
        [DispId(-555)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void RemoveItem([In()] [MarshalAs(UnmanagedType.Struct)] ref object pvargIndex);
        
        /// <summary>
        /// Copy, Cut and Paste take nothing and return nothing. Since the signatures keep no
        /// HRESULT, a failure shows up only as an exception thrown by the interop layer.
        /// </summary>
        [DispId(22)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Copy();
        
        [DispId(21)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Cut();
        
        [DispId(24)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Paste();
    }
}
