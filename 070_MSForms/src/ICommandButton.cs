/*
 * Declares the command button's COM interface so managed code can call the control directly
 * through its vtable. The interface extends IControl and names Value as its default member for
 * late-bound access. A COM-imported interface takes its vtable slots from declaration order, so
 * moving, adding or removing a member shifts every later slot and makes calls land on the wrong
 * method.
 */
namespace MSForms {
    using System;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.CustomMarshalers;
    
    
    /// <summary>
    /// TypeLibType 4288 combines the dual, non-extensible and dispatchable flags, so the members
    /// can be reached either through the vtable or through IDispatch by dispatch ID.
    /// </summary>
    [TypeLibType(((short)(4288)))]
    [Guid("04598FC4-866C-11CF-AB7C-00AA00C08FCF")]
    [DefaultMember("Value")]
    [ComImport()]
    public interface ICommandButton : IControl {
        /// <summary>
        /// Slot order begins here and must stay as declared; getters return through out parameters,
        /// and a failing result surfaces as an exception.
        /// </summary>
        [DispId(1610743816)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void _SetHeight([In()] int Height);
        
        [DispId(1610743817)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void _GetHeight(out int Height);
        
        [DispId(1610743825)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void _SetLeft([In()] int Left);
        
        [DispId(1610743826)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void _GetLeft(out int Left);
        
        [DispId(1610743831)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void _GetOldHeight(out int OldHeight);
        
        [DispId(1610743833)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void _GetOldLeft(out int OldLeft);
        
        [DispId(1610743835)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void _GetOldTop(out int OldTop);
        
        [DispId(1610743837)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void _GetOldWidth(out int OldWidth);
        
        [DispId(1610743851)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void _SetTop([In()] int Top);
        
        [DispId(1610743852)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void _GetTop(out int Top);

        /// <summary>
        /// Both accessors share one dispatch ID and form a single hidden, bindable property; the
        /// setter takes its VARIANT by reference.
        /// </summary>
        [TypeLibFunc(((short)(84)))]
        [SpecialName()]
        [DispId(-2147385328)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_BoundValue([In()] [MarshalAs(UnmanagedType.Struct)] ref object BoundValue);

        [TypeLibFunc(((short)(84)))]
        [SpecialName()]
        [DispId(-2147385328)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_BoundValue();
        
        [DispId(1610743859)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void _SetWidth([In()] int Width);
        
        [DispId(1610743860)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void _GetWidth(out int Width);
        
        /// <summary>
        /// Optional VARIANT arguments let callers supply only some values, while _Move needs all
        /// four ints.
        /// </summary>
        [DispId(-2147385088)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Move([In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object Left, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object Top, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object Width, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object Height, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object Layout);
        
        [DispId(-2147385083)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void ZOrder([In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object zPosition);
        
        [TypeLibFunc(((short)(64)))]
        [DispId(-2147385086)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Select([In()] bool SelectInGroup);
        
        [DispId(-2147385085)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SetFocus();
        
        /// <summary>
        /// Unlike the other getters, _GethWnd and _GetID return their value rather than using an
        /// out parameter.
        /// </summary>
        [DispId(1610743867)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int _GethWnd();
        
        [DispId(1610743868)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int _GetID();
        
        [DispId(1610743869)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void _Move([In()] int Left, [In()] int Top, [In()] int Width, [In()] int Height);
        
        [DispId(1610743870)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void _ZOrder([In()] fmZOrder zPosition);

        /// <summary>
        /// TypeLibFunc 20 marks these by-value puts as bindable and display-bind, which differs
        /// from the plain bindable flag on the frame's versions.
        /// </summary>
        [TypeLibFunc(((short)(20)))]
        [SpecialName()]
        [DispId(-522)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void let_MouseIcon([In()] [MarshalAs(UnmanagedType.Interface)] stdole.StdPicture MouseIcon);

        [TypeLibFunc(((short)(20)))]
        [SpecialName()]
        [DispId(-523)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void let_Picture([In()] [MarshalAs(UnmanagedType.Interface)] stdole.StdPicture Picture);
    }
}
