/*
 * Declares the managed view of the _ToggleButton COM object: a dual interface whose calls the
 * runtime forwards to the native object, a callback interface named _ToggleButtonEvents, and one
 * delegate per callback. The first interface groups accessibility queries with a few control
 * actions and an expression evaluator. Most of the accessibility queries take an optional VARIANT
 * that picks the child element. The event interface is vtable-only, so its members are matched by
 * position rather than by dispatch id. The delegates repeat each callback's parameter list
 * exactly, out and ref modes included.
 */
namespace Access {
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// COM uses this GUID to find the interface on the native object, so it has to match the
    /// identifier that object answers to, or a cast to _ToggleButton throws InvalidCastException.
    /// With no InterfaceTypeAttribute the runtime treats the interface as dual, so the declaration
    /// order below sets the vtable slots that come after IDispatch's. Moving or removing a member
    /// would make every later call land in the wrong native slot.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("3B06E962-E47C-11CD-8701-00AA003F0F07")]
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden | System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FNonExtensible | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface _ToggleButton : Office.IAccessible {
        
        /// <summary>
        /// Accessors are written as get_/set_ methods marked SpecialName so the property can take
        /// the varChild argument. The BSTR result arrives as a managed string. Because the methods
        /// are InternalCall with runtime code type, there is no managed body. By default a failing
        /// HRESULT becomes a COMException instead of a return value.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.InteropServices.DispIdAttribute(-5003)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute((System.Int16)(1088))]
        [System.Runtime.CompilerServices.SpecialName()]
        string get_accName([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.Optional()] object varChild);
        
        /// <summary>
        /// This getter shares dispatch id -5004 with set_accValue below. IDispatch tells the two
        /// apart by whether the call is a property get or a property put, so the ids have to stay
        /// equal for late-bound callers to see one property.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [System.Runtime.CompilerServices.SpecialName()]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.InteropServices.DispIdAttribute(-5004)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute((System.Int16)(1088))]
        string get_accValue([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.Optional()] object varChild);
        
        /// <summary>
        /// The description text comes back as a BSTR, the same way as the name and value getters.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [System.Runtime.CompilerServices.SpecialName()]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.InteropServices.DispIdAttribute(-5005)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute((System.Int16)(1088))]
        string get_accDescription([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.Optional()] object varChild);
        
        /// <summary>
        /// The result is marshaled as a VARIANT, so the managed object's runtime type depends on
        /// what the native side stores in it. Callers must test that type before casting.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [System.Runtime.CompilerServices.SpecialName()]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
        [System.Runtime.InteropServices.DispIdAttribute(-5006)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute((System.Int16)(1088))]
        object get_accRole([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.Optional()] object varChild);
        
        /// <summary>
        /// Like get_accRole, the state comes back as a VARIANT-backed object rather than a typed
        /// number, so reading code should check its actual type.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [System.Runtime.CompilerServices.SpecialName()]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
        [System.Runtime.InteropServices.DispIdAttribute(-5007)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute((System.Int16)(1088))]
        object get_accState([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.Optional()] object varChild);
        
        /// <summary>
        /// Returns the help text as a BSTR, with the same optional child selector as the other
        /// getters.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.InteropServices.DispIdAttribute(-5008)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute((System.Int16)(1088))]
        [System.Runtime.CompilerServices.SpecialName()]
        string get_accHelp([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.Optional()] object varChild);
        
        /// <summary>
        /// This getter yields two values: the int return and the help file name through the out
        /// BSTR. The out parameter comes before varChild, so callers must pass it first and the
        /// order must not change. After the call, C# treats pszHelpFile as definitely assigned.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [System.Runtime.InteropServices.DispIdAttribute(-5009)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute((System.Int16)(1088))]
        [System.Runtime.CompilerServices.SpecialName()]
        int get_accHelpTopic([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] [System.Runtime.InteropServices.Out()] out string pszHelpFile, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.Optional()] object varChild);
        
        /// <summary>
        /// Returns the shortcut text for the element chosen by varChild.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.InteropServices.DispIdAttribute(-5010)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute((System.Int16)(1088))]
        [System.Runtime.CompilerServices.SpecialName()]
        string get_accKeyboardShortcut([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.Optional()] object varChild);

        /// <summary>
        /// This getter describes the action that accDoDefaultAction carries out, and both are keyed
        /// by the same kind of varChild selector.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.InteropServices.DispIdAttribute(-5013)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute((System.Int16)(1088))]
        [System.Runtime.CompilerServices.SpecialName()]
        string get_accDefaultAction([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.Optional()] object varChild);
        
        /// <summary>
        /// flagsSelect is passed through unchanged as an int, and the native side decides which
        /// values it accepts. No result comes back, so a rejected request shows up only as a
        /// COMException.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [System.Runtime.InteropServices.DispIdAttribute(-5014)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute((System.Int16)(1088))]
        void accSelect([System.Runtime.InteropServices.InAttribute()] int flagsSelect, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.Optional()] object varChild);
        
        /// <summary>
        /// The bounds come back through four out ints in the order left, top, width, height. The
        /// last two are sizes, not edge coordinates, so the right edge is pxLeft + pcxWidth: a left
        /// of 10 and a width of 30 give 40.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [System.Runtime.InteropServices.DispIdAttribute(-5015)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute((System.Int16)(1088))]
        void accLocation([System.Runtime.InteropServices.Out()] out int pxLeft, [System.Runtime.InteropServices.Out()] out int pyTop, [System.Runtime.InteropServices.Out()] out int pcxWidth, [System.Runtime.InteropServices.Out()] out int pcyHeight, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.Optional()] object varChild);
        
        /// <summary>
        /// Navigation starts from the element in varStart and moves in direction navDir. The
        /// VARIANT result needs the same type check as get_accRole.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [System.Runtime.InteropServices.DispIdAttribute(-5016)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute((System.Int16)(1088))]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
        object accNavigate([System.Runtime.InteropServices.InAttribute()] int navDir, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.Optional()] object varStart);
        
        /// <summary>
        /// This is the only accessibility member here with no optional VARIANT argument. It takes
        /// just the two int coordinates and returns a VARIANT-backed object.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
        [System.Runtime.InteropServices.DispIdAttribute(-5017)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute((System.Int16)(1088))]
        object accHitTest([System.Runtime.InteropServices.InAttribute()] int xLeft, [System.Runtime.InteropServices.InAttribute()] int yTop);
        
        /// <summary>
        /// Runs the action named by get_accDefaultAction and returns nothing. Failure surfaces as
        /// an exception.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [System.Runtime.InteropServices.DispIdAttribute(-5018)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute((System.Int16)(1088))]
        void accDoDefaultAction([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.Optional()] object varChild);
        
        /// <summary>
        /// This setter shares dispatch id -5003 with get_accName. The child selector comes first
        /// and the new name second, and both are optional. The name is marshaled as a BSTR.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [System.Runtime.InteropServices.DispIdAttribute(-5003)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute((System.Int16)(1088))]
        [System.Runtime.CompilerServices.SpecialName()]
        void set_accName([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.Optional()] object varChild, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] [System.Runtime.InteropServices.Optional()] string pszName);
        
        /// <summary>
        /// The setter for the value property: its dispatch id matches get_accValue, and its
        /// argument order matches set_accName.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [System.Runtime.InteropServices.DispIdAttribute(-5004)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute((System.Int16)(1088))]
        [System.Runtime.CompilerServices.SpecialName()]
        void set_accValue([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.Optional()] object varChild, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] [System.Runtime.InteropServices.Optional()] string pszValue);
        
        /// <summary>
        /// The control actions from here on use positive dispatch ids. Late-bound calls resolve by
        /// those ids, so each id has to match the native member.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [System.Runtime.InteropServices.DispIdAttribute(2144)]
        void Undo();
        
        /// <summary>
        /// Takes no arguments and returns nothing. Any effect happens inside the native control.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [System.Runtime.InteropServices.DispIdAttribute(2151)]
        void SizeToFit();
        
        /// <summary>
        /// Like the other actions, it reports failure only through an exception, since it returns
        /// no status.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [System.Runtime.InteropServices.DispIdAttribute(2018)]
        void Requery();
        
        /// <summary>
        /// Goto carries function-flag value 64, and _Evaluate is the only other member here with
        /// that value.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [System.Runtime.InteropServices.DispIdAttribute(2023)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute((System.Int16)(64))]
        void Goto();
        
        /// <summary>
        /// Dispatch id 2022 is one lower than Goto's 2023. Both are fixed by the native object and
        /// must not be renumbered.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [System.Runtime.InteropServices.DispIdAttribute(2022)]
        void SetFocus();
        
        /// <summary>
        /// The expression goes in as a BSTR, and the argument array as a SAFEARRAY of VARIANTs
        /// passed by reference. The VARIANT result has to be type-checked like the other object
        /// returns.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        [System.Runtime.InteropServices.DispIdAttribute(-5)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute((System.Int16)(64))]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
        object _Evaluate([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrExpr, [System.Runtime.InteropServices.In()] ref object[] ppsa);
    }
    
    /// <summary>
    /// InterfaceIsIUnknown gives this interface no IDispatch layer, so callers reach its fourteen
    /// members only by vtable position and carry no dispatch ids. Their order here has to match the
    /// native layout exactly. The GUID must match the identifier the native side requests.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    [System.Runtime.InteropServices.GuidAttribute("BC9E434F-F037-11CD-8701-00AA003F0F07")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown)]
    [System.Runtime.InteropServices.ComImport()]
    public interface _ToggleButtonEvents {
        
        /// <summary>
        /// Click takes no arguments, so an implementer gets no data with the call.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void Click();
        
        /// <summary>
        /// Cancel is an out short, so a C# implementer must assign it on every path before
        /// returning, even when it has nothing to cancel.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void BeforeUpdate(out short Cancel);
        
        /// <summary>
        /// AfterUpdate has no parameters, unlike BeforeUpdate, which can hand back a Cancel value.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void AfterUpdate();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void Enter();
        
        /// <summary>
        /// Exit follows the same rule as BeforeUpdate: Cancel must be assigned before the method
        /// returns.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void Exit(out short Cancel);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void GotFocus();
        
        /// <summary>
        /// LostFocus takes no arguments, like GotFocus.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void LostFocus();
        
        /// <summary>
        /// DblClick also returns a Cancel value through an out short, so every implementation must
        /// assign it.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void DblClick(out short Cancel);
        
        /// <summary>
        /// All four parameters are passed by ref: Button and Shift as 16-bit shorts and X and Y as
        /// floats. The callee reads the caller's values directly, and any assignment writes back
        /// into them.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void MouseDown(ref short Button, ref short Shift, ref float X, ref float Y);
        
        /// <summary>
        /// MouseMove has the same shape as MouseDown and MouseUp, so the three slots differ only by
        /// position.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void MouseMove(ref short Button, ref short Shift, ref float X, ref float Y);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void MouseUp(ref short Button, ref short Shift, ref float X, ref float Y);
        
        /// <summary>
        /// KeyCode and Shift are ref shorts, so an implementer can read them and also overwrite
        /// them in the caller.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void KeyDown(ref short KeyCode, ref short Shift);
        
        /// <summary>
        /// KeyPress gets a single ref short instead of the key-and-shift pair used by KeyDown and
        /// KeyUp.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void KeyPress(ref short KeyAscii);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType=System.Runtime.CompilerServices.MethodCodeType.Runtime)]
        void KeyUp(ref short KeyCode, ref short Shift);
    }
    
    /// <summary>
    /// ComVisible(false) keeps these delegates out of any exported COM type library. Each
    /// delegate's parameter list matches one _ToggleButtonEvents member exactly.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _ToggleButtonEvents_ClickEventHandler();
    
    /// <summary>
    /// Every method bound to this delegate must assign Cancel. When several handlers are combined
    /// into one multicast delegate, each writes the same variable, so the caller sees the value
    /// from the last handler invoked.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _ToggleButtonEvents_BeforeUpdateEventHandler(out short Cancel);
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _ToggleButtonEvents_AfterUpdateEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _ToggleButtonEvents_EnterEventHandler();
    
    /// <summary>
    /// Exit handlers follow the same out rule, and combined handlers behave the same way, with the
    /// last assignment to Cancel winning.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _ToggleButtonEvents_ExitEventHandler(out short Cancel);
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _ToggleButtonEvents_GotFocusEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _ToggleButtonEvents_LostFocusEventHandler();
    
    /// <summary>
    /// DblClick handlers share the same out Cancel contract as BeforeUpdate and Exit.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _ToggleButtonEvents_DblClickEventHandler(out short Cancel);
    
    /// <summary>
    /// The ref parameters let each handler in a multicast chain see any changes made by earlier
    /// handlers to Button, Shift, X and Y.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _ToggleButtonEvents_MouseDownEventHandler(ref short Button, ref short Shift, ref float X, ref float Y);
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _ToggleButtonEvents_MouseMoveEventHandler(ref short Button, ref short Shift, ref float X, ref float Y);
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _ToggleButtonEvents_MouseUpEventHandler(ref short Button, ref short Shift, ref float X, ref float Y);
    
    /// <summary>
    /// KeyCode and Shift are ref, so a change by one handler is visible to the next handler in the
    /// chain and to the invoker.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _ToggleButtonEvents_KeyDownEventHandler(ref short KeyCode, ref short Shift);
    
    /// <summary>
    /// KeyAscii is the only parameter, passed by ref, so handler writes reach the invoker's
    /// variable.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _ToggleButtonEvents_KeyPressEventHandler(ref short KeyAscii);
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _ToggleButtonEvents_KeyUpEventHandler(ref short KeyCode, ref short Shift);
}
