/*
 * Declares COM interop types for a bound object frame control and a check box. There is one
 * imported interface with the frame's accessibility, verb, refresh, focus and expression members.
 * There are two imported callback interfaces that list the controls' events, and one delegate per
 * event that copies the matching callback's signature. No type here has a managed body: every
 * interface method is marked InternalCall and is carried out by the COM object behind the runtime
 * wrapper. Nothing holds state, so member order, dispatch ids and marshalling attributes decide
 * how each call crosses into native code.
 */
namespace Access {
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// Imported COM interface for the bound object frame, deriving from Office.IAccessible. Being
    /// ComImport, it is never implemented in managed code: a reference to it is a runtime-callable
    /// wrapper, and each call reaches the native object. Members of a base interface do not take
    /// part in a COM-imported interface's own slot layout, so the accessibility members are
    /// declared again here, ahead of the frame-specific ones. Reordering or inserting any member
    /// shifts every later slot.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4176)))]
    [System.Runtime.InteropServices.GuidAttribute("3B06E958-E47C-11CD-8701-00AA003F0F07")]
    public interface _BoundObjectFrame : Office.IAccessible {
        
        /// <summary>
        /// Reads the accessible name of the frame or of one child element. varChild is an optional
        /// VARIANT (UnmanagedType.Struct on object) that selects the element, and the BSTR result
        /// is converted to a managed string. This getter shares dispatch id -5003 with set_accName,
        /// so a late-bound caller sees the two as the get and set halves of one property.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(-5003)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1088)))]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string get_accName([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object varChild);
        
        /// <summary>
        /// Same shape as get_accName, returning the element's value as a BSTR; it shares dispatch
        /// id -5004 with set_accValue, making value the second property here that can be both read
        /// and written.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(-5004)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1088)))]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string get_accValue([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object varChild);
        
        /// <summary>
        /// Returns the description text for the element chosen by varChild; this interface declares
        /// no setter for it, so description is read-only here.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(-5005)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1088)))]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string get_accDescription([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object varChild);
        
        /// <summary>
        /// Role comes back as a VARIANT boxed in object, not as a string, so a caller must test the
        /// boxed type before casting; the marshaller converts whatever VARIANT type the native side
        /// returns.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(-5006)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1088)))]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
        object get_accRole([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object varChild);
        
        /// <summary>
        /// State is also a boxed VARIANT; as with get_accRole, keep it as object and check its
        /// runtime type before unpacking it.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(-5007)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1088)))]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
        object get_accState([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object varChild);
        
        /// <summary>
        /// Help text for the element, marshalled from a BSTR; read-only, since no set_accHelp is
        /// declared.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(-5008)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1088)))]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string get_accHelp([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object varChild);
        
        /// <summary>
        /// Unlike the other getters, this one returns a plain int, and the help file path arrives
        /// through the out parameter pszHelpFile as a BSTR. The out parameter comes before
        /// varChild, so a positional call looks like int topic = frame.get_accHelpTopic(out string
        /// file, child).
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(-5009)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1088)))]
        int get_accHelpTopic([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] out string pszHelpFile, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object varChild);
        
        /// <summary>
        /// Keyboard shortcut text for the element, returned as a BSTR and read-only in this
        /// interface.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(-5010)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1088)))]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string get_accKeyboardShortcut([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object varChild);
        
        /// <summary>
        /// Text naming the element's default action; accDoDefaultAction below carries it out, and
        /// both take the same optional varChild selector, so pass the same selector to each.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(-5013)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1088)))]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string get_accDefaultAction([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object varChild);
        
        /// <summary>
        /// Changes selection on the chosen element. flagsSelect is a plain int passed by value, so
        /// flag combinations are OR-ed together before the call. A failing HRESULT from the native
        /// side surfaces as an exception, since no member here uses PreserveSig.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(-5014)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1088)))]
        void accSelect([System.Runtime.InteropServices.InAttribute()] int flagsSelect, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object varChild);
        
        /// <summary>
        /// Reports the element's bounding box through four out ints, in the order left, top, width,
        /// height, followed by the optional varChild. The box gives a width and height rather than
        /// a right and bottom edge: for pxLeft 10 and pcxWidth 50 the right edge is 10 + 50 = 60.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(-5015)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1088)))]
        void accLocation(out int pxLeft, out int pyTop, out int pcxWidth, out int pcyHeight, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object varChild);
        
        /// <summary>
        /// Moves from a starting element in the direction given by navDir and returns the element
        /// reached as a VARIANT. Here the optional selector is varStart, because it marks where
        /// navigation begins rather than the element being queried.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(-5016)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1088)))]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
        object accNavigate([System.Runtime.InteropServices.InAttribute()] int navDir, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object varStart);
        
        /// <summary>
        /// Returns, as a VARIANT, the element at the point (xLeft, yTop). Of the accessibility
        /// members it is the only one without the optional element selector; the point itself picks
        /// the element.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(-5017)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1088)))]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
        object accHitTest([System.Runtime.InteropServices.InAttribute()] int xLeft, [System.Runtime.InteropServices.InAttribute()] int yTop);
        
        /// <summary>
        /// Carries out, on the element picked by varChild, the action whose text
        /// get_accDefaultAction returns. Nothing is returned, so a failure shows up only as an
        /// exception.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(-5018)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1088)))]
        void accDoDefaultAction([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object varChild);
        
        /// <summary>
        /// Setter half of the name property, paired with get_accName through dispatch id -5003.
        /// Both parameters are optional: varChild picks the element and pszName is marshalled as a
        /// BSTR. The selector comes first and the new value last, the reverse of how a property
        /// assignment reads.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(-5003)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1088)))]
        void set_accName([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object varChild, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string pszName);
        
        /// <summary>
        /// Setter half of the value property, paired with get_accValue through dispatch id -5004;
        /// argument order matches set_accName, with the element first and the new text second.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(-5004)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1088)))]
        void set_accValue([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object varChild, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string pszValue);
        
        /// <summary>
        /// Start of the frame-specific members, which use positive dispatch ids except _Evaluate.
        /// Returns one verb string per call, chosen by the int Index and marshalled from a BSTR;
        /// this interface declares no count member, so it does not tell a caller how far Index may
        /// go.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(2105)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string get_ObjectVerbs([System.Runtime.InteropServices.InAttribute()] int Index);
        
        /// <summary>
        /// Parameterless command with no result; the only outcome a managed caller sees is a normal
        /// return or an exception.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(2151)]
        void SizeToFit();
        
        /// <summary>
        /// Takes no arguments and returns nothing; any native failure reaches the caller as an
        /// exception.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(2018)]
        void Requery();
        
        /// <summary>
        /// Carries TypeLibFunc value 64, which only _Evaluate shares, while the accessibility
        /// members carry 1088. TypeLibFuncAttribute is descriptive metadata for type-library tools
        /// and does not change how the call is marshalled.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(2023)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        void Goto();
        
        /// <summary>
        /// Parameterless, like Goto and Requery, so success or an exception is all that comes back.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(2022)]
        void SetFocus();
        
        /// <summary>
        /// Evaluates the expression text bstrExpr and returns the result as a VARIANT of whatever
        /// type the native side produces. ppsa is passed by ref with [In], and under default
        /// interop marshalling an object[] crosses as a SAFEARRAY of VARIANTs.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(-5)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
        object _Evaluate([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrExpr, [System.Runtime.InteropServices.InAttribute()] ref object[] ppsa);
    }

    /// <summary>
    /// Callback interface for bound object frame events. Its fifteen members carry no DispId, so a
    /// caller going through the vtable reaches each one by position, and their order is part of the
    /// contract. A managed class implementing it must supply every member, even if it only handles
    /// one event.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(16)))]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(((short)(1)))]
    [System.Runtime.InteropServices.GuidAttribute("BC9E4349-F037-11CD-8701-00AA003F0F07")]
    public interface _BoundObjectFrameEvents {
        
        /// <summary>
        /// Code is passed by ref with [In, Out]: the handler receives the caller's value, and any
        /// change it makes is copied back when the call returns.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Updated([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Code);
        
        /// <summary>
        /// Cancel is out-only, so C# requires the handler to assign it on every path, and the
        /// written value is returned to the caller. BeforeUpdate, Exit and DblClick are the three
        /// members with this shape.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void BeforeUpdate(out short Cancel);
        
        /// <summary>
        /// No parameters, so a handler can observe this event but cannot return anything through
        /// it.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void AfterUpdate();
        
        /// <summary>
        /// Enter pairs by name with Exit below, but only Exit can send a value back, through its
        /// out Cancel.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Enter();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Exit(out short Cancel);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GotFocus();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void LostFocus();
        
        /// <summary>
        /// Takes no arguments, unlike DblClick just below, which adds the out Cancel parameter.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Click();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DblClick(out short Cancel);
        
        /// <summary>
        /// Mouse events pass four values by ref with [In, Out]: Button and Shift as 16-bit shorts,
        /// X and Y as floats. All four travel in both directions, so a handler that writes to them
        /// changes what the caller holds afterwards. MouseMove and MouseUp use exactly the same
        /// signature.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void MouseDown([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Button, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Shift, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref float X, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref float Y);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void MouseMove([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Button, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Shift, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref float X, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref float Y);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void MouseUp([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Button, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Shift, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref float X, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref float Y);
        
        /// <summary>
        /// KeyDown and KeyUp pass KeyCode and Shift as in/out shorts; KeyPress, between them,
        /// passes only KeyAscii.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void KeyDown([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short KeyCode, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Shift);
        
        /// <summary>
        /// KeyAscii is an in/out short, so a value the handler writes is copied back to the caller.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void KeyPress([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short KeyAscii);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void KeyUp([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short KeyCode, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Shift);
    }

    /// <summary>
    /// Callback interface for the check box, with the same attributes as _BoundObjectFrameEvents
    /// but a different list. It has no Updated member, and Click comes first instead of after
    /// LostFocus. Because position identifies each member, the two interfaces are not
    /// interchangeable even where names match: their first members are Click here and Updated
    /// there. All fourteen must stay in this sequence.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(16)))]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(((short)(1)))]
    [System.Runtime.InteropServices.GuidAttribute("BC9E4347-F037-11CD-8701-00AA003F0F07")]
    public interface _CheckBoxEvents {
        
        /// <summary>
        /// Click is the first member here; in _BoundObjectFrameEvents it is the eighth.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Click();
        
        /// <summary>
        /// BeforeUpdate, Exit and DblClick keep the out Cancel parameter, as in the frame events,
        /// so an implementation must assign Cancel on every return path.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void BeforeUpdate(out short Cancel);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void AfterUpdate();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Enter();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Exit(out short Cancel);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GotFocus();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void LostFocus();
        
        /// <summary>
        /// DblClick follows LostFocus directly here, because Click sits at the front of the list
        /// instead.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DblClick(out short Cancel);
        
        /// <summary>
        /// The mouse and key members match the frame's versions in signature and relative order.
        /// Only their absolute positions differ, each one slot earlier because Updated is absent;
        /// MouseDown is ninth here and tenth there.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void MouseDown([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Button, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Shift, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref float X, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref float Y);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void MouseMove([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Button, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Shift, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref float X, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref float Y);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void MouseUp([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Button, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Shift, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref float X, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref float Y);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void KeyDown([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short KeyCode, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Shift);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void KeyPress([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short KeyAscii);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void KeyUp([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short KeyCode, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Shift);
    }

    /// <summary>
    /// The delegates below mirror the event methods one for one, with identical parameter lists
    /// including the [In, Out] and out markings, so a callback can pass its arguments straight to a
    /// handler. ComVisible(false) keeps them out of COM's view. When several handlers are combined
    /// in one multicast delegate, a ref argument is shared: each handler sees the value the
    /// previous one left, and the last write is what comes back.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _BoundObjectFrameEvents_UpdatedEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Code);

    /// <summary>
    /// With an out Cancel on a multicast delegate, every handler must assign it, and only the last
    /// handler's value survives; if the first sets 1 and the second sets 0, the invoker gets 0.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _BoundObjectFrameEvents_BeforeUpdateEventHandler(out short Cancel);

    /// <summary>
    /// No arguments, so handlers can be combined freely; nothing flows back from them.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _BoundObjectFrameEvents_AfterUpdateEventHandler();

    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _BoundObjectFrameEvents_EnterEventHandler();

    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _BoundObjectFrameEvents_ExitEventHandler(out short Cancel);

    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _BoundObjectFrameEvents_GotFocusEventHandler();

    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _BoundObjectFrameEvents_LostFocusEventHandler();

    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _BoundObjectFrameEvents_ClickEventHandler();

    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _BoundObjectFrameEvents_DblClickEventHandler(out short Cancel);

    /// <summary>
    /// All four mouse arguments are by ref, so when handlers are combined each one sees coordinates
    /// and flags as the previous handler left them.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _BoundObjectFrameEvents_MouseDownEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Button, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Shift, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref float X, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref float Y);

    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _BoundObjectFrameEvents_MouseMoveEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Button, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Shift, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref float X, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref float Y);

    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _BoundObjectFrameEvents_MouseUpEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Button, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Shift, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref float X, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref float Y);

    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _BoundObjectFrameEvents_KeyDownEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short KeyCode, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Shift);

    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _BoundObjectFrameEvents_KeyPressEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short KeyAscii);

    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _BoundObjectFrameEvents_KeyUpEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short KeyCode, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Shift);
    
    /// <summary>
    /// The check box delegates are in alphabetical order, not in _CheckBoxEvents slot order.
    /// Delegates are matched by type rather than position, so this order has no effect. Each still
    /// copies the signature of its interface method.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _CheckBoxEvents_AfterUpdateEventHandler();

    /// <summary>
    /// Same out Cancel shape as the frame's BeforeUpdate delegate, but a distinct type: a method
    /// can be bound to either, yet an instance of one cannot be converted to the other.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _CheckBoxEvents_BeforeUpdateEventHandler(out short Cancel);

    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _CheckBoxEvents_ClickEventHandler();

    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _CheckBoxEvents_DblClickEventHandler(out short Cancel);

    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _CheckBoxEvents_EnterEventHandler();

    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _CheckBoxEvents_ExitEventHandler(out short Cancel);

    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _CheckBoxEvents_GotFocusEventHandler();

    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _CheckBoxEvents_KeyDownEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short KeyCode, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Shift);

    /// <summary>
    /// KeyAscii is by ref with [In, Out], as in the interface, so in a combined delegate each
    /// handler sees the previous handler's write.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _CheckBoxEvents_KeyPressEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short KeyAscii);

    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _CheckBoxEvents_KeyUpEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short KeyCode, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Shift);

    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _CheckBoxEvents_LostFocusEventHandler();

    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _CheckBoxEvents_MouseDownEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Button, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Shift, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref float X, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref float Y);

    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _CheckBoxEvents_MouseMoveEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Button, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Shift, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref float X, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref float Y);

    /// <summary>
    /// Last of the fourteen check box delegates, one for each _CheckBoxEvents member; a member
    /// added to that interface needs a delegate here with the same parameters.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _CheckBoxEvents_MouseUpEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Button, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Shift, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref float X, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref float Y);
}
