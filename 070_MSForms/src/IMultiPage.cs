/*
 * Declares the COM interface for a multi-page control, bound by its GUID to a native object rather
 * than implemented in managed code. It repeats the position, size, BoundValue, Move, ZOrder,
 * focus, handle and id members of the other control interfaces. It then adds getter and setter
 * pairs for a fixed tab width and height. The default member is named Pages, and since the
 * interface is ComImport, declaration order decides the vtable slot of each call.
 */
namespace MSForms
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Reflection;

    /// <summary>
    /// The GUID selects the native interface that this type is cast to.
    /// </summary>
    [ComImport, TypeLibType(((short) 0x1050)), Guid("04598FC9-866C-11CF-AB7C-00AA00C08FCF"), DefaultMember("Pages")]
    public interface IMultiPage : IControl
    {
        /// <summary>
        /// The int accessors read through out parameters, so a caller declares a local and passes
        /// it with out.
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
        /// The put and get of BoundValue share a dispatch id and marshal the value as a VARIANT.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, TypeLibFunc(((short) 0x54)), DispId(-2147385328)]
        void set_BoundValue([In, MarshalAs(UnmanagedType.Struct)] ref object BoundValue);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(-2147385328), TypeLibFunc(((short) 0x54))]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_BoundValue();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020033)]
        void _SetWidth([In] int Width);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020034)]
        void _GetWidth(out int Width);
        /// <summary>
        /// All five arguments are optional VARIANTs; Layout exists only in this form and not in
        /// _Move.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(-2147385088)]
        void Move([In, Optional, MarshalAs(UnmanagedType.Struct)] object Left, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Top, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Width, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Height, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Layout);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(-2147385083)]
        void ZOrder([In, Optional, MarshalAs(UnmanagedType.Struct)] object zPosition);
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(((short) 0x40)), DispId(-2147385086)]
        void Select([In] bool SelectInGroup);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(-2147385085)]
        void SetFocus();
        /// <summary>
        /// The window handle comes back as an int return value instead of through an out parameter.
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
        /// These tab members use dispatch ids in a separate range from the shared control members
        /// above. Each setter is paired with a getter that returns through an out int.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030019)]
        void _SetTabFixedWidth([In] int Width);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003001a)]
        void _GetTabFixedWidth(out int Width);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003001b)]
        void _SetTabFixedHeight([In] int Height);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003001c)]
        void _GetTabFixedHeight(out int Height);
    }
}
