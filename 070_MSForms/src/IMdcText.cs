/*
 * Declares the COM interface for a text control; the runtime binds its calls to a native object
 * with this GUID, so none of these methods has a managed body. Callers reach position and size
 * either through the underscore-prefixed int accessors, which return through out parameters, or
 * through the VARIANT-based Move. They read and write the contents through get_Value and
 * set_Value, which carry dispatch id 0 and so act as the default member. Since the interface is
 * ComImport, the order of declaration fixes the native slot that each call lands in.
 */
namespace MSForms
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Reflection;

    /// <summary>
    /// The GUID must match the native interface exactly, or casting a COM object to this type
    /// fails.
    /// </summary>
    [ComImport, TypeLibType(((short) 0x10c0)), DefaultMember("Value"), Guid("8BD21D13-EC42-11CE-9E0D-00AA006002F3")]
    public interface IMdcText : IControl
    {
        /// <summary>
        /// InternalCall with no body means the runtime forwards the call to the COM object. Moving
        /// or inserting a member shifts every later vtable slot.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020008)]
        void _SetHeight([In] int Height);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020009)]
        void _GetHeight(out int Height);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020011)]
        void _SetLeft([In] int Left);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020012)]
        void _GetLeft(out int Left);
        /// <summary>
        /// The Old* members are getters only; no matching setters are declared here.
        /// </summary>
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
        /// set_BoundValue and get_BoundValue share one dispatch id, so together they form a single
        /// property; SpecialName marks them as its accessors.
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
        /// Each argument is an optional VARIANT, so a caller can omit any of them and pass only the
        /// edges it wants to change. Only this form takes Layout.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(-2147385088)]
        void Move([In, Optional, MarshalAs(UnmanagedType.Struct)] object Left, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Top, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Width, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Height, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Layout);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(-2147385083)]
        void ZOrder([In, Optional, MarshalAs(UnmanagedType.Struct)] object zPosition);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(-2147385086), TypeLibFunc(((short) 0x40))]
        void Select([In] bool SelectInGroup);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(-2147385085)]
        void SetFocus();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6002003b)]
        int _GethWnd();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6002003c)]
        int _GetID();
        /// <summary>
        /// Fixed int form of Move: all four values are required and no Layout argument is accepted.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6002003d)]
        void _Move([In] int Left, [In] int Top, [In] int Width, [In] int Height);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6002003e)]
        void _ZOrder([In] fmZOrder zPosition);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(-522), TypeLibFunc(((short) 4))]
        void let_MouseIcon([In, MarshalAs(UnmanagedType.Interface)] stdole.StdPicture MouseIcon);
        /// <summary>
        /// The value travels as a VARIANT passed by reference, so any type the control accepts can
        /// be handed over as object.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0), TypeLibFunc(((short) 0x34))]
        void set_Value([In, MarshalAs(UnmanagedType.Struct)] ref object Value);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0), TypeLibFunc(((short) 0x34))]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_Value();
        /// <summary>
        /// Copy, Cut and Paste are declared in a different order from their dispatch ids; the
        /// declaration order, not the id, sets the vtable slot.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x16)]
        void Copy();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x15)]
        void Cut();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x18)]
        void Paste();
    }
}
