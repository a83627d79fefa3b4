/*
 * Declares the managed face of a COM combo-box control, with no logic of its own. Every member is
 * extern with InternalCall and Runtime code type, so a call has no managed body and the runtime
 * forwards it to the wrapped COM object. The class implements IMdcCombo and ComboBox for its
 * methods and MdcComboEvents_Event for events, whose COM source interface is named in
 * ComSourceInterfaces. Each property appears as a get_/set_ pair sharing one DispId, with object
 * values crossing as VARIANTs. Size and position come in two forms: int-based underscore methods
 * and VARIANT-based Move and ZOrder.
 */
namespace MSForms {
    using System;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using stdole;
    
    
    [ComImport()]
    [Guid("8BD21D30-EC42-11CE-9E0D-00AA006002F3")]
    [TypeLibType(((short)(32)))]
    [ClassInterface(ClassInterfaceType.None)]
    [ComSourceInterfaces("MSForms.MdcComboEvents\0\0")]
    [DefaultMember("Value")]
    public partial class ComboBoxClass : IMdcCombo, ComboBox, MdcComboEvents_Event {
        
        /// <summary>
        /// Takes a plain int, whereas the matching _GetHeight hands its value back through an out
        /// parameter rather than a return value, so a reader must supply a variable to receive it.
        /// </summary>
        [DispId(1610743816)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void _SetHeight([In()] int Height);
        
        [DispId(1610743817)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void _GetHeight(out int Height);
        
        /// <summary>
        /// Same int-in, out-int shape as the height pair; _SetTop/_GetTop and _SetWidth/_GetWidth
        /// below follow it too.
        /// </summary>
        [DispId(1610743825)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void _SetLeft([In()] int Left);
        
        [DispId(1610743826)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void _GetLeft(out int Left);
        
        /// <summary>
        /// Fills OldHeight through its out parameter and returns nothing; _GetOldLeft, _GetOldTop
        /// and _GetOldWidth use the identical shape.
        /// </summary>
        [DispId(1610743831)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void _GetOldHeight(out int OldHeight);
        
        [DispId(1610743833)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void _GetOldLeft(out int OldLeft);
        
        [DispId(1610743835)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void _GetOldTop(out int OldTop);
        
        [DispId(1610743837)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void _GetOldWidth(out int OldWidth);
        
        /// <summary>
        /// Int setter for Top; pairs with _GetTop, which returns through an out int.
        /// </summary>
        [DispId(1610743851)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void _SetTop([In()] int Top);
        
        [DispId(1610743852)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void _GetTop(out int Top);
        
        /// <summary>
        /// Shares its DispId and TypeLibFunc flags with get_BoundValue, so both accessors address
        /// one property through IDispatch. The value is passed by ref as a VARIANT, so the argument
        /// must be an assignable variable, for example object v = 5; set_BoundValue(ref v), not a
        /// literal.
        /// </summary>
        [DispId(-2147385328)]
        [TypeLibFunc(((short)(84)))]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        public virtual extern void set_BoundValue([In()] [MarshalAs(UnmanagedType.Struct)] ref object BoundValue);
        
        /// <summary>
        /// Returns the VARIANT unboxed to object; an empty VARIANT arrives as null, so check for
        /// null before casting the result.
        /// </summary>
        [DispId(-2147385328)]
        [TypeLibFunc(((short)(84)))]
        [return: MarshalAs(UnmanagedType.Struct)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        public virtual extern object get_BoundValue();
        
        /// <summary>
        /// Int setter for Width; pairs with _GetWidth, which reports through an out int.
        /// </summary>
        [DispId(1610743859)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void _SetWidth([In()] int Width);
        
        [DispId(1610743860)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void _GetWidth(out int Width);
        
        /// <summary>
        /// VARIANT-based counterpart of _Move: every argument is Optional and may be omitted, and
        /// it carries a fifth Layout argument that _Move does not have.
        /// </summary>
        [DispId(-2147385088)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Move([In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object Left, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object Top, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object Width, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object Height, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object Layout);
        
        /// <summary>
        /// Takes its position as an optional VARIANT, where _ZOrder takes the typed fmZOrder enum
        /// instead.
        /// </summary>
        [DispId(-2147385083)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void ZOrder([In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object zPosition);
        
        /// <summary>
        /// Takes a required bool and returns nothing; the outcome is visible only through the
        /// control's own state.
        /// </summary>
        [DispId(-2147385086)]
        [TypeLibFunc(((short)(64)))]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Select([In()] bool SelectInGroup);
        
        [DispId(-2147385085)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void SetFocus();
        
        /// <summary>
        /// Returns its int directly, unlike the size and position getters, which write to an out
        /// parameter.
        /// </summary>
        [DispId(1610743867)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int _GethWnd();
        
        [DispId(1610743868)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int _GetID();
        
        /// <summary>
        /// Requires all four coordinates as ints and has no Layout argument, so it cannot leave any
        /// coordinate unspecified the way Move can.
        /// </summary>
        [DispId(1610743869)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void _Move([In()] int Left, [In()] int Top, [In()] int Width, [In()] int Height);
        
        /// <summary>
        /// Typed form of ZOrder: the position must be an fmZOrder value rather than an arbitrary
        /// VARIANT.
        /// </summary>
        [DispId(1610743870)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void _ZOrder([In()] fmZOrder zPosition);
        
        /// <summary>
        /// Setter half of BoundColumn; shares DispId 501 and flags with get_BoundColumn below, and
        /// like the other VARIANT setters needs a ref variable.
        /// </summary>
        [DispId(501)]
        [TypeLibFunc(((short)(4)))]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        public virtual extern void set_BoundColumn([In()] [MarshalAs(UnmanagedType.Struct)] ref object BoundColumn);
        
        [DispId(501)]
        [TypeLibFunc(((short)(4)))]
        [return: MarshalAs(UnmanagedType.Struct)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        public virtual extern object get_BoundColumn();
        
        /// <summary>
        /// The index travels as a VARIANT by ref, so it must be boxed first, e.g. object i = 2;
        /// set_ListIndex(ref i); get_ListIndex returns it as a boxed object to cast back.
        /// </summary>
        [DispId(-526)]
        [TypeLibFunc(((short)(1028)))]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        public virtual extern void set_ListIndex([In()] [MarshalAs(UnmanagedType.Struct)] ref object ListIndex);
        
        [DispId(-526)]
        [TypeLibFunc(((short)(1028)))]
        [return: MarshalAs(UnmanagedType.Struct)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        public virtual extern object get_ListIndex();
        
        /// <summary>
        /// ListWidth is a VARIANT property too, read back through get_ListWidth below with the same
        /// DispId 606.
        /// </summary>
        [DispId(606)]
        [TypeLibFunc(((short)(4)))]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        public virtual extern void set_ListWidth([In()] [MarshalAs(UnmanagedType.Struct)] ref object ListWidth);
        
        [DispId(606)]
        [TypeLibFunc(((short)(4)))]
        [return: MarshalAs(UnmanagedType.Struct)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        public virtual extern object get_ListWidth();
        
        /// <summary>
        /// Unlike the other setters here, this takes a StdPicture marshaled as a COM interface
        /// pointer rather than a VARIANT.
        /// </summary>
        [DispId(-522)]
        [TypeLibFunc(((short)(4)))]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        public virtual extern void let_MouseIcon([In()] [MarshalAs(UnmanagedType.Interface)] StdPicture MouseIcon);
        
        /// <summary>
        /// TextColumn uses the same VARIANT-by-ref pattern as BoundColumn, under DispId 502 for
        /// both accessors.
        /// </summary>
        [DispId(502)]
        [TypeLibFunc(((short)(4)))]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        public virtual extern void set_TextColumn([In()] [MarshalAs(UnmanagedType.Struct)] ref object TextColumn);
        
        [DispId(502)]
        [TypeLibFunc(((short)(4)))]
        [return: MarshalAs(UnmanagedType.Struct)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        public virtual extern object get_TextColumn();
        
        /// <summary>
        /// TopIndex setter; pairs with get_TopIndex through shared DispId 611.
        /// </summary>
        [DispId(611)]
        [TypeLibFunc(((short)(4)))]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        public virtual extern void set_TopIndex([In()] [MarshalAs(UnmanagedType.Struct)] ref object TopIndex);
        
        [DispId(611)]
        [TypeLibFunc(((short)(4)))]
        [return: MarshalAs(UnmanagedType.Struct)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        public virtual extern object get_TopIndex();
        
        /// <summary>
        /// DispId 0 marks the COM default member, matching the class's DefaultMember("Value"), so
        /// late-bound callers that read or assign the object without naming a member reach
        /// set_Value and get_Value.
        /// </summary>
        [DispId(0)]
        [TypeLibFunc(((short)(52)))]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        public virtual extern void set_Value([In()] [MarshalAs(UnmanagedType.Struct)] ref object Value);
        
        /// <summary>
        /// Getter for the default member; an empty VARIANT comes back as null.
        /// </summary>
        [DispId(0)]
        [TypeLibFunc(((short)(52)))]
        [return: MarshalAs(UnmanagedType.Struct)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        public virtual extern object get_Value();
        
        /// <summary>
        /// Takes the column argument first and the index second, the reverse of get_List; both are
        /// optional VARIANTs passed by ref.
        /// </summary>
        [DispId(-529)]
        [TypeLibFunc(((short)(1024)))]
        [return: MarshalAs(UnmanagedType.Struct)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        public virtual extern object get_Column([In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] ref object pvargColumn, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] ref object pvargIndex);
        
        /// <summary>
        /// The value to store comes last, after the same column and index arguments the getter
        /// takes.
        /// </summary>
        [DispId(-529)]
        [TypeLibFunc(((short)(1024)))]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        public virtual extern void set_Column([In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] ref object pvargColumn, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] ref object pvargIndex, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] ref object pvargValue);
        
        /// <summary>
        /// Takes pvargIndex first and pvargColumn second: reading row 3, column 1 means
        /// get_List(ref idx, ref col) here but get_Column(ref col, ref idx), so swapping the
        /// methods without reordering arguments reads the wrong cell.
        /// </summary>
        [DispId(-528)]
        [TypeLibFunc(((short)(1024)))]
        [return: MarshalAs(UnmanagedType.Struct)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        public virtual extern object get_List([In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] ref object pvargIndex, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] ref object pvargColumn);
        
        /// <summary>
        /// Mirrors get_List's argument order, with the value to store appended as the third
        /// argument.
        /// </summary>
        [DispId(-528)]
        [TypeLibFunc(((short)(1024)))]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        public virtual extern void set_List([In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] ref object pvargIndex, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] ref object pvargColumn, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] ref object pvargValue);
        
        /// <summary>
        /// Both arguments are optional, so an item can be passed with or without an index.
        /// </summary>
        [DispId(-553)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void AddItem([In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] ref object pvargItem, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] ref object pvargIndex);
        
        [DispId(-554)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Clear();
        
        [DispId(1001)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void DropDown();
        
        /// <summary>
        /// Unlike AddItem, the index here is required and still passed by ref, so it must be a
        /// boxed variable.
        /// </summary>
        [DispId(-555)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void RemoveItem([In()] [MarshalAs(UnmanagedType.Struct)] ref object pvargIndex);
        
        /// <summary>
        /// Copy, Cut and Paste take no arguments and return nothing; each maps to its own small
        /// DispId.
        /// </summary>
        [DispId(22)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Copy();
        
        [DispId(21)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Cut();
        
        [DispId(24)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Paste();
    }
}
