/*
 * Declares the COM interface for a toggle button, built on IMdcCheckBox and bound to a native
 * object through its GUID. It repeats the same position, size, BoundValue, Move, ZOrder, focus and
 * handle members as the text control. It also adds a let_Picture setter beside let_MouseIcon and
 * exposes Value under dispatch id 0 as the default member. Since the interface is ComImport, the
 * order of declaration sets the native vtable layout, so members must stay in this sequence.
 */
namespace MSForms
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Reflection;

    /// <summary>
    /// The GUID ties this type to one native interface; a COM object that does not implement it
    /// fails the cast.
    /// </summary>
    [ComImport, GuidAttribute("8BD21D63-EC42-11CE-9E0D-00AA006002F3"), TypeLibType(((short) 0x1050)), DefaultMember("Value")]
    public interface IMdcToggleButton : IMdcCheckBox
    {
        /// <summary>
        /// Each underscore setter takes its int by value, and the matching getter returns through
        /// an out parameter instead of a return value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020008)]
        void _SetHeight([In] int Height);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020009)]
        void _GetHeight(out int Height);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020011)]
        void _SetLeft([In] int Left);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020012)]
        void _GetLeft(out int Left);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020017)]
        void _GetOldHeight(out int OldHeight);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020019)]
        void _GetOldLeft(out int OldLeft);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6002001b)]
        void _GetOldTop(out int OldTop);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6002001d)]
        void _GetOldWidth(out int OldWidth);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6002002b)]
        void _SetTop([In] int Top);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6002002c)]
        void _GetTop(out int Top);
        /// <summary>
        /// The put and get accessors of BoundValue share one dispatch id, so late-bound callers see
        /// one property.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(-2147385328), TypeLibFunc(((short) 0x54))]
        void set_BoundValue([In, MarshalAs(UnmanagedType.Struct)] ref object BoundValue);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, TypeLibFunc(((short) 0x54)), DispId(-2147385328)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_BoundValue();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020033)]
        void _SetWidth([In] int Width);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020034)]
        void _GetWidth(out int Width);
        /// <summary>
        /// Omitted optional arguments let a caller move only some edges; _Move below requires all
        /// four ints.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(-2147385088)]
        void Move([In, Optional, MarshalAs(UnmanagedType.Struct)] object Left, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Top, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Width, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Height, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Layout);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(-2147385083)]
        void ZOrder([In, Optional, MarshalAs(UnmanagedType.Struct)] object zPosition);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(-2147385086), TypeLibFunc(((short) 0x40))]
        void Select([In] bool SelectInGroup);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(-2147385085)]
        void SetFocus();
        /// <summary>
        /// The window handle is returned as a 32-bit int, not as an IntPtr.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6002003b)]
        int _GethWnd();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6002003c)]
        int _GetID();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6002003d)]
        void _Move([In] int Left, [In] int Top, [In] int Width, [In] int Height);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6002003e)]
        void _ZOrder([In] fmZOrder zPosition);
        /// <summary>
        /// let_MouseIcon and let_Picture are setters only; each takes a StdPicture passed as a COM
        /// interface pointer.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(-522), TypeLibFunc(((short) 4))]
        void let_MouseIcon([In, MarshalAs(UnmanagedType.Interface)] stdole.StdPicture MouseIcon);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, TypeLibFunc(((short) 4)), DispId(-523)]
        void let_Picture([In, MarshalAs(UnmanagedType.Interface)] stdole.StdPicture Picture);
        /// <summary>
        /// Value uses dispatch id 0, which matches DefaultMember("Value"), so a late-bound read of
        /// the object itself yields this value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0), TypeLibFunc(((short) 0x1034))]
        void set_Value([In, MarshalAs(UnmanagedType.Struct)] ref object Value);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, TypeLibFunc(((short) 0x1034)), DispId(0)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_Value();
    }
}
