/*
 * Declares a Forms frame, a control that can scroll, snap to a grid and run edit commands, as a
 * COM-imported class whose every method is extern and runs inside the underlying COM object. The
 * class keeps no managed state: each call is forwarded by the runtime to that object, and a
 * failing result comes back to the caller as an exception. Events are raised through the source
 * interface named in the attribute list and reach managed code through OptionFrameEvents_Event.
 * Sizes, positions and scroll values travel as int pairs of _Set and _Get calls, with the getter
 * returning its value through an out parameter.
 */
namespace MSForms {
    using System;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.CustomMarshalers;
    
    
    [ComSourceInterfaces("MSForms.OptionFrameEvents\0\0")]
    [TypeLibType(((short)(32)))]
    [Guid("6E182020-F460-11CE-9BCD-00AA00608E01")]
    [ClassInterface(ClassInterfaceType.None)]
    [DefaultMember("Controls")]
    [ComImport()]
    public partial class FrameClass : IOptionFrame, Frame, OptionFrameEvents_Event {
        
        /// <summary>
        /// Geometry is split into setter and getter pairs rather than a property, so code writes
        /// Height with _SetHeight(h) and reads it with _GetHeight(out h); the same pattern holds
        /// for Left, Top and Width.
        /// </summary>
        [DispId(1610743816)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void _SetHeight([In()] int Height);
        
        [DispId(1610743817)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void _GetHeight(out int Height);
        
        [DispId(1610743825)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void _SetLeft([In()] int Left);
        
        [DispId(1610743826)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void _GetLeft(out int Left);
        
        /// <summary>
        /// The four Old values have getters only, so through this class they can be read but never
        /// written.
        /// </summary>
        [DispId(1610743831)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void _GetOldHeight(out int OldHeight);
        
        [DispId(1610743833)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void _GetOldLeft(out int OldLeft);
        
        [DispId(1610743835)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void _GetOldTop(out int OldTop);
        
        [DispId(1610743837)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void _GetOldWidth(out int OldWidth);
        
        [DispId(1610743851)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void _SetTop([In()] int Top);
        
        [DispId(1610743852)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void _GetTop(out int Top);

        /// <summary>
        /// set_BoundValue and get_BoundValue share one dispatch ID, so late-bound callers see them
        /// as the write and read halves of a single property; TypeLibFunc 84 combines the hidden,
        /// display-bind and bindable flags. The setter takes its VARIANT by reference.
        /// </summary>
        [TypeLibFunc(((short)(84)))]
        [SpecialName()]
        [DispId(-2147385328)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void set_BoundValue([In()] [MarshalAs(UnmanagedType.Struct)] ref object BoundValue);

        [TypeLibFunc(((short)(84)))]
        [SpecialName()]
        [DispId(-2147385328)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object get_BoundValue();
        
        [DispId(1610743859)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void _SetWidth([In()] int Width);
        
        [DispId(1610743860)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void _GetWidth(out int Width);
        
        /// <summary>
        /// Every argument is an optional VARIANT, so a caller may pass only some of the position
        /// and size values plus Layout; _Move further down takes all four values as plain ints and
        /// has no Layout argument.
        /// </summary>
        [DispId(-2147385088)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Move([In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object Left, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object Top, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object Width, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object Height, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object Layout);
        
        /// <summary>
        /// zPosition is an optional VARIANT here, while _ZOrder takes the typed fmZOrder value.
        /// </summary>
        [DispId(-2147385083)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void ZOrder([In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object zPosition);
        
        /// <summary>
        /// TypeLibFunc 64 only hides Select from type library browsers; it remains callable.
        /// </summary>
        [TypeLibFunc(((short)(64)))]
        [DispId(-2147385086)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Select([In()] bool SelectInGroup);
        
        [DispId(-2147385085)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SetFocus();
        
        /// <summary>
        /// _GethWnd and _GetID return their value directly instead of through an out parameter,
        /// unlike the other _Get calls.
        /// </summary>
        [DispId(1610743867)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int _GethWnd();
        
        [DispId(1610743868)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int _GetID();
        
        [DispId(1610743869)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void _Move([In()] int Left, [In()] int Top, [In()] int Width, [In()] int Height);
        
        [DispId(1610743870)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void _ZOrder([In()] fmZOrder zPosition);
        
        [DispId(1610809366)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void _GetInsideHeight(out int InsideHeight);
        
        [DispId(1610809368)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void _GetInsideWidth(out int InsideWidth);

        /// <summary>
        /// The let_ name makes this the by-value property put for the mouse icon, passed as an
        /// interface pointer; TypeLibFunc 4 marks it bindable.
        /// </summary>
        [TypeLibFunc(((short)(4)))]
        [SpecialName()]
        [DispId(-522)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void let_MouseIcon([In()] [MarshalAs(UnmanagedType.Interface)] stdole.StdPicture MouseIcon);

        [TypeLibFunc(((short)(4)))]
        [SpecialName()]
        [DispId(-523)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void let_Picture([In()] [MarshalAs(UnmanagedType.Interface)] stdole.StdPicture Picture);
        
        /// <summary>
        /// Scroll height, left, top and width follow the same _Set and _Get pairing as the geometry
        /// calls, each half with its own dispatch ID.
        /// </summary>
        [DispId(1610809388)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void _SetScrollHeight([In()] int ScrollHeight);
        
        [DispId(1610809389)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void _GetScrollHeight(out int ScrollHeight);
        
        [DispId(1610809392)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void _SetScrollLeft([In()] int ScrollLeft);
        
        [DispId(1610809393)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void _GetScrollLeft(out int ScrollLeft);
        
        [DispId(1610809396)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void _SetScrollTop([In()] int ScrollTop);
        
        [DispId(1610809397)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void _GetScrollTop(out int ScrollTop);
        
        [DispId(1610809400)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void _SetScrollWidth([In()] int ScrollWidth);
        
        [DispId(1610809401)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void _GetScrollWidth(out int ScrollWidth);
        
        /// <summary>
        /// Copy through UndoAction use consecutive dispatch IDs 0x200 to 0x207, which is how
        /// late-bound callers invoke them.
        /// </summary>
        [DispId(0x200)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Copy();
        
        [DispId(0x201)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Cut();
        
        [DispId(0x202)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Paste();
        
        [DispId(0x203)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void RedoAction();
        
        [DispId(0x204)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Repaint();
        
        /// <summary>
        /// Both actions are optional VARIANTs, so a caller can scroll along one axis and leave the
        /// other out.
        /// </summary>
        [DispId(0x205)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Scroll([In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object xAction, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object yAction);
        
        [DispId(0x206)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SetDefaultTabOrder();
        
        [DispId(0x207)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void UndoAction();
        
        /// <summary>
        /// Grid spacing passes as plain ints; any range check happens in the COM object, since this
        /// side only forwards the value.
        /// </summary>
        [DispId(1610809429)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void _SetGridX([In()] int GridX);
        
        [DispId(1610809430)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void _GetGridX(out int GridX);
        
        [DispId(1610809433)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void _SetGridY([In()] int GridY);
        
        [DispId(1610809434)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void _GetGridY(out int GridY);
    }
}
