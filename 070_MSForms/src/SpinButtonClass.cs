/*
 * Exposes the spin button COM control as a managed class whose methods have no managed body: each
 * extern member is routed by the runtime to the underlying COM object and identified there by its
 * DispId. The class implements ISpinbutton, SpinButton and SpinbuttonEvents_Event, and
 * ComSourceInterfaces names SpinbuttonEvents as the interface the control raises its events
 * through. Position and stacking can be set two ways. Move and ZOrder take optional VARIANT
 * arguments, while the underscore-prefixed members read or write single integer values through
 * plain and out parameters. DefaultMember makes Value the member used when the object is
 * referenced without a member name.
 */
namespace MSForms
{
    using System;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Security.Permissions;
    using stdole;

    [ComImport, ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FControl), DefaultMember("Value"), Guid("79176FB0-B7F2-11CE-97EF-00AA006D2776"), ComSourceInterfaces("MSForms.SpinbuttonEvents\0\0")]
    public partial class SpinButtonClass : ISpinbutton, SpinButton, SpinbuttonEvents_Event
    {
        /// <summary>
        /// Each of the five arguments is optional and marshaled as a VARIANT, so a caller may omit
        /// any of them.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(-2147385088)]
        public virtual extern void Move([In, MarshalAs(UnmanagedType.Struct), Optional] object Left, [In, MarshalAs(UnmanagedType.Struct), Optional] object Top, [In, MarshalAs(UnmanagedType.Struct), Optional] object Width, [In, MarshalAs(UnmanagedType.Struct), Optional] object Height, [In, MarshalAs(UnmanagedType.Struct), Optional] object Layout);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610743825)]
        public virtual extern void _SetLeft([In] int Left);
        /// <summary>
        /// Like the other underscore getters that return void, this one delivers its result through
        /// an out parameter, so the caller must supply a variable to receive it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610743817)]
        public virtual extern void _GetHeight(out int Height);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610743835)]
        public virtual extern void _GetOldTop(out int OldTop);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610743851)]
        public virtual extern void _SetTop([In] int Top);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(-2147385085)]
        public virtual extern void SetFocus();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610743833)]
        public virtual extern void _GetOldLeft(out int OldLeft);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610743860)]
        public virtual extern void _GetWidth(out int Width);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610743859)]
        public virtual extern void _SetWidth([In] int Width);
        /// <summary>
        /// SpecialName marks this as a property accessor, and the picture is passed as a COM
        /// interface reference.
        /// </summary>
        [DispId(-522), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc((short) 0x14), SpecialName]
        public virtual extern void let_MouseIcon([In, MarshalAs(UnmanagedType.Interface)] StdPicture MouseIcon);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(1610743826)]
        public virtual extern void _GetLeft(out int Left);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610743852)]
        public virtual extern void _GetTop(out int Top);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610743831)]
        public virtual extern void _GetOldHeight(out int OldHeight);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(-2147385083)]
        public virtual extern void ZOrder([In, MarshalAs(UnmanagedType.Struct), Optional] object zPosition);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610743837)]
        public virtual extern void _GetOldWidth(out int OldWidth);
        /// <summary>
        /// get_BoundValue and set_BoundValue share one DispId and form the get and put halves of
        /// the same dispatch property.
        /// </summary>
        [DispId(-2147385328), TypeLibFunc((short) 0x54), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object get_BoundValue();
        /// <summary>
        /// The new value is passed by ref and marshaled as a VARIANT.
        /// </summary>
        [DispId(-2147385328), TypeLibFunc((short) 0x54), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
        public virtual extern void set_BoundValue([In, MarshalAs(UnmanagedType.Struct)] ref object BoundValue);
        /// <summary>
        /// SelectInGroup is a plain bool, unlike the VARIANT arguments of Move and ZOrder.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(-2147385086), TypeLibFunc((short) 0x40)]
        public virtual extern void Select([In] bool SelectInGroup);
        /// <summary>
        /// _GethWnd and _GetID return their value directly, unlike the underscore getters that
        /// write through out parameters.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610743867)]
        public virtual extern int _GethWnd();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610743816)]
        public virtual extern void _SetHeight([In] int Height);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610743868)]
        public virtual extern int _GetID();
        /// <summary>
        /// Takes all four sizes as required integers and has no Layout argument, unlike the
        /// VARIANT-based Move.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610743869)]
        public virtual extern void _Move([In] int Left, [In] int Top, [In] int Width, [In] int Height);
        /// <summary>
        /// Takes the typed fmZOrder enum, where ZOrder takes an optional VARIANT.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610743870)]
        public virtual extern void _ZOrder([In] fmZOrder zPosition);
    }
}
