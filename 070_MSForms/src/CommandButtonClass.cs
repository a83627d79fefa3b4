/*
 * Declares the managed face of a COM command-button control whose members are all extern, so each
 * call is forwarded by the runtime to the COM object instead of running managed code. It
 * implements ICommandButton and CommandButton for its methods and CommandButtonEvents_Event for
 * events sourced from the interface named in ComSourceInterfaces. Its size and position members
 * share the combo box's shape, DispIds included, and two let-style setters take pictures as COM
 * interface pointers.
 */
namespace MSForms {
    using System;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using stdole;
    
    
    [ComImport()]
    [Guid("D7053240-CE69-11CD-A777-00DD01143C57")]
    [TypeLibType(((short)(32)))]
    [ClassInterface(ClassInterfaceType.None)]
    [ComSourceInterfaces("MSForms.CommandButtonEvents\0\0")]
    [DefaultMember("Value")]
    public partial class CommandButtonClass : ICommandButton, CommandButton, CommandButtonEvents_Event {
        
        /// <summary>
        /// Int setter; the matching _GetHeight returns through an out parameter, a shape shared by
        /// the left, top and width pairs.
        /// </summary>
        [DispId(1610743816)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void _SetHeight([In()] int Height);
        
        [DispId(1610743817)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void _GetHeight(out int Height);
        
        [DispId(1610743825)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void _SetLeft([In()] int Left);
        
        [DispId(1610743826)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void _GetLeft(out int Left);
        
        /// <summary>
        /// Writes OldHeight to its out parameter with no return value, as do the other three
        /// _GetOld* methods.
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
        
        [DispId(1610743851)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void _SetTop([In()] int Top);
        
        [DispId(1610743852)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void _GetTop(out int Top);
        
        /// <summary>
        /// BoundValue setter and getter share one DispId, so they form a single property; the
        /// VARIANT goes in by ref and must be a variable.
        /// </summary>
        [DispId(-2147385328)]
        [TypeLibFunc(((short)(84)))]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        public virtual extern void set_BoundValue([In()] [MarshalAs(UnmanagedType.Struct)] ref object BoundValue);
        
        [DispId(-2147385328)]
        [TypeLibFunc(((short)(84)))]
        [return: MarshalAs(UnmanagedType.Struct)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        public virtual extern object get_BoundValue();
        
        [DispId(1610743859)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void _SetWidth([In()] int Width);
        
        [DispId(1610743860)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void _GetWidth(out int Width);
        
        /// <summary>
        /// Every argument is an optional VARIANT and there is an extra Layout argument; _Move below
        /// needs all four ints instead.
        /// </summary>
        [DispId(-2147385088)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Move([In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object Left, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object Top, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object Width, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object Height, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object Layout);
        
        [DispId(-2147385083)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void ZOrder([In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object zPosition);
        
        [DispId(-2147385086)]
        [TypeLibFunc(((short)(64)))]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Select([In()] bool SelectInGroup);
        
        [DispId(-2147385085)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void SetFocus();
        
        /// <summary>
        /// Returns the int directly, unlike the out-parameter getters above.
        /// </summary>
        [DispId(1610743867)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int _GethWnd();
        
        [DispId(1610743868)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int _GetID();
        
        /// <summary>
        /// Four required ints and no Layout, so no coordinate can be left out.
        /// </summary>
        [DispId(1610743869)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void _Move([In()] int Left, [In()] int Top, [In()] int Width, [In()] int Height);
        
        [DispId(1610743870)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void _ZOrder([In()] fmZOrder zPosition);
        
        /// <summary>
        /// Passes a StdPicture as a COM interface pointer; its TypeLibFunc flags differ from the
        /// combo box's MouseIcon setter, so the two entries are not described identically.
        /// </summary>
        [DispId(-522)]
        [TypeLibFunc(((short)(20)))]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        public virtual extern void let_MouseIcon([In()] [MarshalAs(UnmanagedType.Interface)] StdPicture MouseIcon);
        
        /// <summary>
        /// Same interface-pointer shape and flags as let_MouseIcon, under its own DispId.
        /// </summary>
        [DispId(-523)]
        [TypeLibFunc(((short)(20)))]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        public virtual extern void let_Picture([In()] [MarshalAs(UnmanagedType.Interface)] StdPicture Picture);
    }
}
