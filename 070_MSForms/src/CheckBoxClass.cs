/*
 * Declares the creatable COM check box coclass so managed code can create the control and call it
 * through its interfaces, with every method an extern stub whose body the runtime forwards to the
 * COM object. Because ClassInterfaceType.None is set, callers reach these members only through
 * IMdcCheckBox, CheckBox or the MdcCheckBoxEvents_Event event interface. Position and size are
 * exposed as paired _SetX and _GetX methods returning through out parameters, and the Old* getters
 * have no setters here. Value carries DefaultMember, so late-bound callers that name no member
 * reach it.
 */
namespace MSForms
{
    
    
    /// <summary>
    /// The CoClass CheckBoxClass.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.GuidAttribute("8BD21D40-EC42-11CE-9E0D-00AA006002F3")]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.ComSourceInterfacesAttribute("MSForms.MdcCheckBoxEvents\0\0")]
    [System.Reflection.DefaultMemberAttribute("Value")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    public partial class CheckBoxClass : IMdcCheckBox, CheckBox, MdcCheckBoxEvents_Event {
        
        /// <summary>
        /// Each extern stub has no managed body. Its DispId is the dispatch id a late-bound caller
        /// uses, so a changed id sends the call to a different COM member.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743816)]
        public virtual extern void _SetHeight([System.Runtime.InteropServices.In] int Height);
        
        /// <summary>
        /// The COM object writes the height into the out parameter. A caller must pass a local
        /// variable, and reads the result only after the call returns.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743817)]
        public virtual extern void _GetHeight(out int Height);
        
        /// <summary>
        /// Left is sent as a plain int by value. No unit or range is checked on the managed side,
        /// and any error comes back from the COM call.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743825)]
        public virtual extern void _SetLeft([System.Runtime.InteropServices.In] int Left);
        
        /// <summary>
        /// The matching getter for _SetLeft uses the next dispatch id. It returns the value through
        /// an out parameter, not as a return value.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743826)]
        public virtual extern void _GetLeft(out int Left);
        
        /// <summary>
        /// This getter has no paired setter in this class, so the value can be read but not
        /// assigned here.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743831)]
        public virtual extern void _GetOldHeight(out int OldHeight);
        
        /// <summary>
        /// The read-only counterpart to _GetLeft. Like the other Old* members, it returns its value
        /// through an out int.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743833)]
        public virtual extern void _GetOldLeft(out int OldLeft);
        
        /// <summary>
        /// The read-only counterpart to _GetTop, with no matching setter declared.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743835)]
        public virtual extern void _GetOldTop(out int OldTop);
        
        /// <summary>
        /// The read-only counterpart to _GetWidth. It completes the four Old* getters for the
        /// position and size fields.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743837)]
        public virtual extern void _GetOldWidth(out int OldWidth);
        
        /// <summary>
        /// Top is passed by value. Reading it back takes a separate call to _GetTop, the next
        /// dispatch id.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743851)]
        public virtual extern void _SetTop([System.Runtime.InteropServices.In] int Top);
        
        /// <summary>
        /// The COM object fills the out parameter. No value is cached on the managed side.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743852)]
        public virtual extern void _GetTop(out int Top);
        
        /// <summary>
        /// The setter and getter share one DispId, which pairs them as a single property for late
        /// binding. FHidden keeps the property out of type browsers. The VARIANT argument is passed
        /// by ref.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden | System.Runtime.InteropServices.TypeLibFuncFlags.FDisplayBind | System.Runtime.InteropServices.TypeLibFuncFlags.FBindable)]
        [System.Runtime.InteropServices.DispIdAttribute(-2147385328)]
        public virtual extern void set_BoundValue([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object BoundValue);
        
        /// <summary>
        /// The return value is marshalled from a VARIANT into object. The caller has to check the
        /// runtime type before casting it.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden | System.Runtime.InteropServices.TypeLibFuncFlags.FDisplayBind | System.Runtime.InteropServices.TypeLibFuncFlags.FBindable)]
        [System.Runtime.InteropServices.DispIdAttribute(-2147385328)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
        public virtual extern object get_BoundValue();
        
        /// <summary>
        /// Width is sent as a plain int. Together with _SetLeft, _SetTop and _SetHeight, it lets
        /// position and size be set one field at a time.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743859)]
        public virtual extern void _SetWidth([System.Runtime.InteropServices.In] int Width);
        
        /// <summary>
        /// The matching getter for _SetWidth, returning the width through an out int.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743860)]
        public virtual extern void _GetWidth(out int Width);
        
        /// <summary>
        /// Every argument is an optional VARIANT, so C# callers may leave any of them out and the
        /// runtime passes them as missing. Compare _Move, which requires all four ints.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(-2147385088)]
        public virtual extern void Move([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Optional] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object Left, [System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Optional] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object Top, [System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Optional] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object Width, [System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Optional] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object Height, [System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Optional] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object Layout);
        
        /// <summary>
        /// Takes the position as an optional VARIANT. _ZOrder takes the same idea as a typed
        /// fmZOrder value.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(-2147385083)]
        public virtual extern void ZOrder([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Optional] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object zPosition);
        
        /// <summary>
        /// Hidden from browsers by FHidden. It takes a plain bool, marshalled by the interop layer.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(-2147385086)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        public virtual extern void Select([System.Runtime.InteropServices.In] bool SelectInGroup);
        
        /// <summary>
        /// Takes no arguments and returns nothing, so any failure can surface only as an exception
        /// from the COM call.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(-2147385085)]
        public virtual extern void SetFocus();
        
        /// <summary>
        /// Returns an int as the call result rather than through an out parameter, unlike the
        /// underscore getters above.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743867)]
        public virtual extern int _GethWnd();
        
        /// <summary>
        /// Returns an int directly. It has no setter in this class.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743868)]
        public virtual extern int _GetID();
        
        /// <summary>
        /// Typed form of Move. All four int arguments are required, with nothing optional and no
        /// layout argument.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743869)]
        public virtual extern void _Move([System.Runtime.InteropServices.In] int Left, [System.Runtime.InteropServices.In] int Top, [System.Runtime.InteropServices.In] int Width, [System.Runtime.InteropServices.In] int Height);
        
        /// <summary>
        /// Accepts the fmZOrder enum, which is marshalled as its underlying integer value.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743870)]
        public virtual extern void _ZOrder([System.Runtime.InteropServices.In] fmZOrder zPosition);
        
        /// <summary>
        /// The let_ prefix with an interface argument passes the picture as a COM interface
        /// pointer. No getter appears in this class.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FBindable)]
        [System.Runtime.InteropServices.DispIdAttribute(-522)]
        public virtual extern void let_MouseIcon([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] stdole.StdPicture MouseIcon);
        
        /// <summary>
        /// Passes the picture as a COM interface pointer, like let_MouseIcon. Only this assignment
        /// method is declared here.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FBindable)]
        [System.Runtime.InteropServices.DispIdAttribute(-523)]
        public virtual extern void let_Picture([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] stdole.StdPicture Picture);
        
        /// <summary>
        /// DispId 0 is the standard Automation default-member id, which matches
        /// DefaultMember("Value") on the class. The VARIANT is passed by ref and marshalled as a
        /// struct.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FImmediateBind | System.Runtime.InteropServices.TypeLibFuncFlags.FDefaultBind | System.Runtime.InteropServices.TypeLibFuncFlags.FDisplayBind | System.Runtime.InteropServices.TypeLibFuncFlags.FBindable)]
        [System.Runtime.InteropServices.DispIdAttribute(0)]
        public virtual extern void set_Value([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object Value);
        
        /// <summary>
        /// Shares DispId 0 with set_Value, so the two form one default property. The returned
        /// object holds whatever VARIANT the control reports.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FImmediateBind | System.Runtime.InteropServices.TypeLibFuncFlags.FDefaultBind | System.Runtime.InteropServices.TypeLibFuncFlags.FDisplayBind | System.Runtime.InteropServices.TypeLibFuncFlags.FBindable)]
        [System.Runtime.InteropServices.DispIdAttribute(0)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
        public virtual extern object get_Value();
    }
}
