/*
 * Declares the managed side of COM interop for an MSForms image event interface, a label coclass
 * and the label's event interface, each event interface with a matching set of delegates. Nothing
 * here has a managed body. Every interface member and every extern method of LabelClass is marked
 * InternalCall with Runtime code type, so the runtime carries each call across to the COM object.
 * Events travel the other way: the COM control calls a sink through an event interface by DispId,
 * and each delegate mirrors one event method so handlers receive the same arguments. No fields are
 * declared, so there is no shared managed state and no required call order.
 */
namespace MSForms {
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// An InterfaceType of 2 is the dispatch-only ComInterfaceType, so the COM object reaches these
    /// members through IDispatch by the DispId on each method rather than by vtable slot. Member
    /// order here therefore does not matter, but every DispId must match what the object sends.
    /// ComImport with the Guid declares the interface as already defined in COM, so the GUID has to
    /// stay exactly as written for a sink to be matched to it.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4112)))]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(((short)(2)))]
    [System.Runtime.InteropServices.GuidAttribute("4C5992A5-6926-101B-9992-00000B65C6F9")]
    [System.Runtime.InteropServices.ComImport()]
    public interface ImageEvents {
        
        /// <summary>
        /// Every parameter is In-only, so nothing a handler assigns to a parameter flows back. A
        /// handler that wants to cancel the drag or change the effect must act through the Cancel
        /// and Effect objects. These arrive as interface pointers, so calls made on them reach the
        /// object the control passed.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [System.Runtime.InteropServices.PreserveSig()]
        void BeforeDragOver([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ReturnBoolean Cancel, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] DataObject Data, [System.Runtime.InteropServices.In()] float X, [System.Runtime.InteropServices.In()] float Y, [System.Runtime.InteropServices.In()] fmDragState DragState, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ReturnEffect Effect, [System.Runtime.InteropServices.In()] System.Int16 Shift);
        
        /// <summary>
        /// Takes the same arguments as BeforeDragOver, except that an fmAction Action follows
        /// Cancel and there is no DragState. Dispatch arguments are matched by position, so
        /// reordering these parameters would hand each value to the wrong parameter.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [System.Runtime.InteropServices.PreserveSig()]
        void BeforeDropOrPaste([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ReturnBoolean Cancel, [System.Runtime.InteropServices.In()] fmAction Action, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] DataObject Data, [System.Runtime.InteropServices.In()] float X, [System.Runtime.InteropServices.In()] float Y, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ReturnEffect Effect, [System.Runtime.InteropServices.In()] System.Int16 Shift);
        
        /// <summary>
        /// DispId -600 is the standard OLE click identifier. TypeLibFunc 512 is the FUiDefault
        /// flag, which marks Click as the member a designer offers first; it does not change how
        /// the call is dispatched. Click carries no Cancel object, so a handler cannot veto a click
        /// through its arguments.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-600)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(512)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [System.Runtime.InteropServices.PreserveSig()]
        void Click();
        
        /// <summary>
        /// DblClick passes only a Cancel object. Because the method returns void and the parameter
        /// is In-only, a handler's answer can only go back through calls on that object.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-601)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [System.Runtime.InteropServices.PreserveSig()]
        void DblClick([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ReturnBoolean Cancel);
        
        /// <summary>
        /// Source and HelpFile arrive as BSTRs, which the marshaler turns into managed strings.
        /// Description comes as a ReturnString interface, and CancelDisplay as a ReturnBoolean, so
        /// anything a handler wants to report back must go through those objects. Number is 16-bit,
        /// while SCode and HelpContext are full 32-bit ints.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-608)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [System.Runtime.InteropServices.PreserveSig()]
        void Error([System.Runtime.InteropServices.In()] System.Int16 Number, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ReturnString Description, [System.Runtime.InteropServices.In()] int SCode, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Source, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string HelpFile, [System.Runtime.InteropServices.In()] int HelpContext, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ReturnBoolean CancelDisplay);
        
        /// <summary>
        /// MouseDown, MouseMove and MouseUp share one shape: Button and Shift as Int16, and X and Y
        /// as float, under DispIds -605, -606 and -607. Because their signatures are identical, a
        /// wrong DispId on one of them would deliver that event to another's handler with no
        /// marshaling error to reveal it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-605)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [System.Runtime.InteropServices.PreserveSig()]
        void MouseDown([System.Runtime.InteropServices.In()] System.Int16 Button, [System.Runtime.InteropServices.In()] System.Int16 Shift, [System.Runtime.InteropServices.In()] float X, [System.Runtime.InteropServices.In()] float Y);
        
        /// <summary>
        /// MouseMove matches MouseDown parameter for parameter. Only the DispId distinguishes the
        /// two events when the object calls in.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-606)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [System.Runtime.InteropServices.PreserveSig()]
        void MouseMove([System.Runtime.InteropServices.In()] System.Int16 Button, [System.Runtime.InteropServices.In()] System.Int16 Shift, [System.Runtime.InteropServices.In()] float X, [System.Runtime.InteropServices.In()] float Y);
        
        /// <summary>
        /// The same member list, DispIds, signatures and attributes reappear in LabelControlEvents
        /// below. A change to one interface therefore has to be weighed against the other interface
        /// and both delegate sets.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-607)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [System.Runtime.InteropServices.PreserveSig()]
        void MouseUp([System.Runtime.InteropServices.In()] System.Int16 Button, [System.Runtime.InteropServices.In()] System.Int16 Shift, [System.Runtime.InteropServices.In()] float X, [System.Runtime.InteropServices.In()] float Y);
    }
    
    /// <summary>
    /// Each delegate copies its event method's signature and marshaling attributes, so the event
    /// helper can forward arguments unchanged. A change to one must be mirrored in the other.
    /// ComVisible false keeps these out of any exported type library.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void ImageEvents_BeforeDragOverEventHandler([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ReturnBoolean Cancel, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] DataObject Data, [System.Runtime.InteropServices.In()] float X, [System.Runtime.InteropServices.In()] float Y, [System.Runtime.InteropServices.In()] fmDragState DragState, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ReturnEffect Effect, [System.Runtime.InteropServices.In()] System.Int16 Shift);
    
    /// <summary>
    /// The parameter order (Cancel, Action, Data, X, Y, Effect, Shift) must follow
    /// ImageEvents.BeforeDropOrPaste exactly. A handler bound to this delegate receives the
    /// arguments in that order.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void ImageEvents_BeforeDropOrPasteEventHandler([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ReturnBoolean Cancel, [System.Runtime.InteropServices.In()] fmAction Action, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] DataObject Data, [System.Runtime.InteropServices.In()] float X, [System.Runtime.InteropServices.In()] float Y, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ReturnEffect Effect, [System.Runtime.InteropServices.In()] System.Int16 Shift);
    
    /// <summary>
    /// Takes no arguments, matching the empty parameter list of Click.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void ImageEvents_ClickEventHandler();
    
    /// <summary>
    /// MarshalAs Interface keeps Cancel an interface pointer rather than a VARIANT, the same as on
    /// the event method it mirrors.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void ImageEvents_DblClickEventHandler([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ReturnBoolean Cancel);
    
    /// <summary>
    /// Seven parameters in the order Number, Description, SCode, Source, HelpFile, HelpContext,
    /// CancelDisplay. Source and HelpFile are both strings, and SCode and HelpContext are both
    /// ints, so swapping either pair in handler code compiles without any error.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void ImageEvents_ErrorEventHandler([System.Runtime.InteropServices.In()] System.Int16 Number, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ReturnString Description, [System.Runtime.InteropServices.In()] int SCode, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Source, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string HelpFile, [System.Runtime.InteropServices.In()] int HelpContext, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ReturnBoolean CancelDisplay);
    
    /// <summary>
    /// The three mouse delegates have the same parameter list but are distinct delegate types. One
    /// handler method can be bound to all three, but an instance of one delegate type cannot be
    /// assigned where another is expected.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void ImageEvents_MouseDownEventHandler([System.Runtime.InteropServices.In()] System.Int16 Button, [System.Runtime.InteropServices.In()] System.Int16 Shift, [System.Runtime.InteropServices.In()] float X, [System.Runtime.InteropServices.In()] float Y);
    
    /// <summary>
    /// X and Y are float, as in the interface. C# method-group conversion needs exact parameter
    /// types for value types, so a handler declared with double coordinates will not bind to this
    /// delegate.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void ImageEvents_MouseMoveEventHandler([System.Runtime.InteropServices.In()] System.Int16 Button, [System.Runtime.InteropServices.In()] System.Int16 Shift, [System.Runtime.InteropServices.In()] float X, [System.Runtime.InteropServices.In()] float Y);
    
    /// <summary>
    /// This delegate has the same parameters as LabelControlEvents_MouseUpEventHandler but is a
    /// separate type, so the two are not interchangeable.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void ImageEvents_MouseUpEventHandler([System.Runtime.InteropServices.In()] System.Int16 Button, [System.Runtime.InteropServices.In()] System.Int16 Shift, [System.Runtime.InteropServices.In()] float X, [System.Runtime.InteropServices.In()] float Y);
    
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(32)))]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(((short)(0)))]
    [System.Runtime.InteropServices.ComSourceInterfaces("MSForms.LabelControlEvents\0\0")]
    [System.Runtime.InteropServices.GuidAttribute("978C9E23-D4B0-11CE-BF2D-00AA003F40D0")]
    [System.Runtime.InteropServices.ComImport()]
    [System.Reflection.DefaultMemberAttribute("Caption")]
    public partial class LabelClass : ILabelControl, Label, LabelControlEvents_Event {
        
        /// <summary>
        /// LabelClass is the coclass wrapper. ComImport with its GUID lets the runtime create the
        /// COM object when the class is constructed. A ClassInterface of 0 means no class interface
        /// is generated, so members are reached through the interfaces the class lists.
        /// ComSourceInterfaces names LabelControlEvents as the event source, with the trailing
        /// nulls ending the name list. DefaultMember names Caption as the member late-bound callers
        /// use when they give no name. _SetHeight, like every extern method here, is virtual and
        /// gets its body from the runtime.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743816)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern void _SetHeight([System.Runtime.InteropServices.In()] int Height);
        
        /// <summary>
        /// Returns Height through an out int rather than a return value, so the caller must supply
        /// a variable. Height is a plain 32-bit int here, unlike the float coordinates used by the
        /// events.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743817)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern void _GetHeight(out int Height);
        
        /// <summary>
        /// Takes the Left value as an In int, following the same pattern as _SetHeight.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743825)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern void _SetLeft([System.Runtime.InteropServices.In()] int Left);
        
        /// <summary>
        /// Each getter's DispId is one above its setter's: 1610743825 for _SetLeft and 1610743826
        /// here. Swapping the two attributes would route each call to the other member, which has
        /// an incompatible parameter direction.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743826)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern void _GetLeft(out int Left);
        
        /// <summary>
        /// Reads only, through an out int; no setter is declared beside it. _GetOldLeft, _GetOldTop
        /// and _GetOldWidth follow the same pattern, with DispIds stepping by two: 1610743831, 833,
        /// 835 and 837.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743831)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern void _GetOldHeight(out int OldHeight);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743833)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern void _GetOldLeft(out int OldLeft);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743835)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern void _GetOldTop(out int OldTop);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743837)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern void _GetOldWidth(out int OldWidth);
        
        /// <summary>
        /// _SetTop and _GetTop form another In and out int pair, with consecutive DispIds
        /// 1610743851 and 1610743852.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743851)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern void _SetTop([System.Runtime.InteropServices.In()] int Top);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743852)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern void _GetTop(out int Top);
        
        /// <summary>
        /// get_BoundValue and set_BoundValue share DispId -2147385328, the usual arrangement for
        /// the get and put halves of one COM property. UnmanagedType.Struct on an object return
        /// means a VARIANT, so any VARIANT type can come back and the caller must check the runtime
        /// type of the result.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-2147385328)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(84)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
        public virtual extern object get_BoundValue();
        
        /// <summary>
        /// The value goes in by ref with In, so the VARIANT is passed by reference but is marshaled
        /// in only, and changes are not copied back into the caller's variable. Because of ref, the
        /// caller must pass an assignable object variable rather than a literal.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-2147385328)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(84)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern void set_BoundValue([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object BoundValue);
        
        /// <summary>
        /// _SetWidth and _GetWidth, with DispIds 1610743859 and 1610743860, complete the int set
        /// and get pairs. Together with Height, Left and Top, they read or write one value per
        /// call, whereas _Move below sets four at once.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743859)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern void _SetWidth([System.Runtime.InteropServices.In()] int Width);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743860)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern void _GetWidth(out int Width);
        
        /// <summary>
        /// Each argument is an object marshaled as a VARIANT and marked Optional, so in
        /// type-library terms a caller may leave any of them out. This differs from _Move, which
        /// requires four ints and has no Layout argument.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-2147385088)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern void Move([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object Left, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object Top, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object Width, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object Height, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object Layout);
        
        /// <summary>
        /// Takes its position as an optional VARIANT, whereas _ZOrder takes the typed fmZOrder
        /// enum. In this form the COM object, not the caller, interprets whatever value zPosition
        /// holds.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-2147385083)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern void ZOrder([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object zPosition);
        
        /// <summary>
        /// In COM interop calls, a managed bool with no MarshalAs is converted to a VARIANT_BOOL.
        /// TypeLibFunc 64 is the FHidden flag, which hides the method from browsing tools but does
        /// not change how it is called.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-2147385086)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern void Select([System.Runtime.InteropServices.In()] bool SelectInGroup);
        
        /// <summary>
        /// Neither takes nor returns anything. With no PreserveSig on these class methods, a
        /// failing HRESULT from the object surfaces as an exception, unlike the event members
        /// above, which all carry PreserveSig.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-2147385085)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern void SetFocus();
        
        /// <summary>
        /// Returns its value directly as an int instead of through an out parameter, unlike the
        /// _Get methods above.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743867)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern int _GethWnd();
        
        /// <summary>
        /// Also returns an int directly. As with the other extern methods, a failing HRESULT
        /// becomes an exception before any value is returned.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743868)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern int _GetID();
        
        /// <summary>
        /// Takes four required ints with no optional slots and no Layout argument, so all four
        /// values must be supplied on every call.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743869)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern void _Move([System.Runtime.InteropServices.In()] int Left, [System.Runtime.InteropServices.In()] int Top, [System.Runtime.InteropServices.In()] int Width, [System.Runtime.InteropServices.In()] int Height);
        
        /// <summary>
        /// The enum crosses as its underlying integer value.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743870)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern void _ZOrder([System.Runtime.InteropServices.In()] fmZOrder zPosition);
        
        /// <summary>
        /// Passes a stdole.StdPicture as an interface pointer. DispId -522 is the standard OLE
        /// mouse-icon identifier. TypeLibFunc 20 combines the bindable and display-bind flags, the
        /// same value used on let_Picture.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-522)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(20)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern void let_MouseIcon([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] stdole.StdPicture MouseIcon);
        
        /// <summary>
        /// Follows the same pattern as let_MouseIcon, under DispId -523, the standard OLE picture
        /// identifier. The picture crosses the boundary as an interface.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-523)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(20)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        public virtual extern void let_Picture([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] stdole.StdPicture pPicture);
    }
    
    /// <summary>
    /// This is the interface LabelClass names as its event source. Its GUID differs from that of
    /// ImageEvents while its members, DispIds, signatures and attributes match one for one. A sink
    /// is connected by interface GUID, so matching members alone do not let one sink type serve
    /// both interfaces.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("978C9E22-D4B0-11CE-BF2D-00AA003F40D0")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4112)))]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(((short)(2)))]
    [System.Runtime.InteropServices.ComImport()]
    public interface LabelControlEvents {
        
        /// <summary>
        /// Mirrors ImageEvents.BeforeDragOver under DispId 3. Cancel, Data and Effect are interface
        /// pointers, and the remaining four parameters are plain values.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [System.Runtime.InteropServices.PreserveSig()]
        void BeforeDragOver([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ReturnBoolean Cancel, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] DataObject Data, [System.Runtime.InteropServices.In()] float X, [System.Runtime.InteropServices.In()] float Y, [System.Runtime.InteropServices.In()] fmDragState DragState, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ReturnEffect Effect, [System.Runtime.InteropServices.In()] System.Int16 Shift);
        
        /// <summary>
        /// Uses DispId 4, and its parameter order matches ImageEvents.BeforeDropOrPaste, with
        /// Action in second place.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [System.Runtime.InteropServices.PreserveSig()]
        void BeforeDropOrPaste([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ReturnBoolean Cancel, [System.Runtime.InteropServices.In()] fmAction Action, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] DataObject Data, [System.Runtime.InteropServices.In()] float X, [System.Runtime.InteropServices.In()] float Y, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ReturnEffect Effect, [System.Runtime.InteropServices.In()] System.Int16 Shift);
        
        /// <summary>
        /// Carries the same -600 DispId and FUiDefault flag as ImageEvents.Click.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-600)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(512)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [System.Runtime.InteropServices.PreserveSig()]
        void Click();
        
        /// <summary>
        /// DispId -601; as elsewhere, Cancel is the only channel through which a handler can
        /// answer.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-601)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [System.Runtime.InteropServices.PreserveSig()]
        void DblClick([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ReturnBoolean Cancel);
        
        /// <summary>
        /// DispId -608 is the standard OLE error-event identifier. The parameter order and BStr
        /// marshaling are identical to ImageEvents.Error.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-608)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [System.Runtime.InteropServices.PreserveSig()]
        void Error([System.Runtime.InteropServices.In()] System.Int16 Number, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ReturnString Description, [System.Runtime.InteropServices.In()] int SCode, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Source, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string HelpFile, [System.Runtime.InteropServices.In()] int HelpContext, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ReturnBoolean CancelDisplay);
        
        /// <summary>
        /// Uses DispId -605 with the same Button, Shift, X and Y shape as the ImageEvents mouse
        /// members.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-605)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [System.Runtime.InteropServices.PreserveSig()]
        void MouseDown([System.Runtime.InteropServices.In()] System.Int16 Button, [System.Runtime.InteropServices.In()] System.Int16 Shift, [System.Runtime.InteropServices.In()] float X, [System.Runtime.InteropServices.In()] float Y);
        
        /// <summary>
        /// Uses DispId -606. It is indistinguishable from MouseDown except by DispId.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-606)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [System.Runtime.InteropServices.PreserveSig()]
        void MouseMove([System.Runtime.InteropServices.In()] System.Int16 Button, [System.Runtime.InteropServices.In()] System.Int16 Shift, [System.Runtime.InteropServices.In()] float X, [System.Runtime.InteropServices.In()] float Y);
        
        /// <summary>
        /// Uses DispId -607 and is the last member, matching the ImageEvents order.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-607)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [System.Runtime.InteropServices.PreserveSig()]
        void MouseUp([System.Runtime.InteropServices.In()] System.Int16 Button, [System.Runtime.InteropServices.In()] System.Int16 Shift, [System.Runtime.InteropServices.In()] float X, [System.Runtime.InteropServices.In()] float Y);
    }
    
    /// <summary>
    /// Delegates for LabelControlEvents repeat the ImageEvents delegates parameter for parameter.
    /// They are separate types, so handlers typed for one set cannot be assigned to the other
    /// without conversion.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void LabelControlEvents_BeforeDragOverEventHandler([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ReturnBoolean Cancel, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] DataObject Data, [System.Runtime.InteropServices.In()] float X, [System.Runtime.InteropServices.In()] float Y, [System.Runtime.InteropServices.In()] fmDragState DragState, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ReturnEffect Effect, [System.Runtime.InteropServices.In()] System.Int16 Shift);
    
    /// <summary>
    /// The order Cancel, Action, Data, X, Y, Effect, Shift must stay aligned with
    /// LabelControlEvents.BeforeDropOrPaste.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void LabelControlEvents_BeforeDropOrPasteEventHandler([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ReturnBoolean Cancel, [System.Runtime.InteropServices.In()] fmAction Action, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] DataObject Data, [System.Runtime.InteropServices.In()] float X, [System.Runtime.InteropServices.In()] float Y, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ReturnEffect Effect, [System.Runtime.InteropServices.In()] System.Int16 Shift);
    
    /// <summary>
    /// Takes no arguments, so a Click handler on a label receives nothing it could use to cancel.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void LabelControlEvents_ClickEventHandler();
    
    /// <summary>
    /// Cancel stays an interface pointer through MarshalAs Interface, matching the event method.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void LabelControlEvents_DblClickEventHandler([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ReturnBoolean Cancel);
    
    /// <summary>
    /// As with the ImageEvents version, Source and HelpFile are both strings and SCode and
    /// HelpContext are both ints, so a swapped argument compiles silently.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void LabelControlEvents_ErrorEventHandler([System.Runtime.InteropServices.In()] System.Int16 Number, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ReturnString Description, [System.Runtime.InteropServices.In()] int SCode, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Source, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string HelpFile, [System.Runtime.InteropServices.In()] int HelpContext, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ReturnBoolean CancelDisplay);
    
    /// <summary>
    /// Button and Shift are Int16, and X and Y are float. A handler must use exactly these types to
    /// bind.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void LabelControlEvents_MouseDownEventHandler([System.Runtime.InteropServices.In()] System.Int16 Button, [System.Runtime.InteropServices.In()] System.Int16 Shift, [System.Runtime.InteropServices.In()] float X, [System.Runtime.InteropServices.In()] float Y);
    
    /// <summary>
    /// Has the same parameters as the MouseDown delegate, but it is a distinct type.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void LabelControlEvents_MouseMoveEventHandler([System.Runtime.InteropServices.In()] System.Int16 Button, [System.Runtime.InteropServices.In()] System.Int16 Shift, [System.Runtime.InteropServices.In()] float X, [System.Runtime.InteropServices.In()] float Y);
    
    /// <summary>
    /// Last of the label delegates, and it pairs with ImageEvents_MouseUpEventHandler, whose
    /// parameters are identical.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void LabelControlEvents_MouseUpEventHandler([System.Runtime.InteropServices.In()] System.Int16 Button, [System.Runtime.InteropServices.In()] System.Int16 Shift, [System.Runtime.InteropServices.In()] float X, [System.Runtime.InteropServices.In()] float Y);
}
