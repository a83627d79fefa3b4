/*
 * Declares managed views of COM types so .NET code can call into Access controls and projects and
 * receive command-button events. None of the members has a body. The interfaces are ComImport, and
 * the extern InternalCall methods of _ControlInReportEventsClass hand each call to the runtime,
 * which forwards it to the underlying COM object, so no managed state is kept here. _Control and
 * _ControlInReportEventsClass give each shared member the same DispId, such as 2144 for Undo, and
 * the two must stay equal because late-bound calls are matched by that number. Each event in
 * _CommandButtonEvents has a delegate below with the same parameter list.
 */
namespace Access {
    using System;
    
    
    /// <summary>
    ///_CommandButtonEvents
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FRestricted)]
    [System.Runtime.InteropServices.GuidAttribute("BC9E4345-F037-11CD-8701-00AA003F0F07")]
    public interface _CommandButtonEvents {
        
        /// <summary>
        ///Click()
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Click();
        
        /// <summary>
        ///Enter()
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Enter();
        
        /// <summary>
        ///Exit(out short Cancel)
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Exit(out short Cancel);
        
        /// <summary>
        ///GotFocus()
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GotFocus();
        
        /// <summary>
        ///LostFocus()
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void LostFocus();
        
        /// <summary>
        ///DblClick(out short Cancel)
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DblClick(out short Cancel);
        
        /// <summary>
        ///MouseDown(ref short Button, ref short Shift, ref float X, ref float Y)
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void MouseDown([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Button, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Shift, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref float X, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref float Y);
        
        /// <summary>
        ///MouseMove(ref short Button, ref short Shift, ref float X, ref float Y)
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void MouseMove([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Button, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Shift, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref float X, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref float Y);
        
        /// <summary>
        ///MouseUp(ref short Button, ref short Shift, ref float X, ref float Y)
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void MouseUp([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Button, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Shift, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref float X, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref float Y);
        
        /// <summary>
        ///KeyDown(ref short KeyCode, ref short Shift)
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void KeyDown([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short KeyCode, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Shift);
        
        /// <summary>
        ///KeyPress(ref short KeyAscii)
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void KeyPress([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short KeyAscii);
        
        /// <summary>
        ///KeyUp(ref short KeyCode, ref short Shift)
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void KeyUp([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short KeyCode, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Shift);
    }
    
    /// <summary>
    /// Handler type for the Click event. It takes no arguments and returns nothing, matching
    /// _CommandButtonEvents.Click. ComVisible(false) keeps this delegate out of what COM sees from
    /// the assembly, so it is only usable from .NET code. Keep the parameter list identical to the
    /// interface method, because each delegate here is meant to stand for exactly one member of
    /// _CommandButtonEvents.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _CommandButtonEvents_ClickEventHandler();
    
    /// <summary>
    /// Handler type for the Enter event, with no arguments and no return value, matching
    /// _CommandButtonEvents.Enter. Handlers combined with += form an invocation list that runs in
    /// subscription order. Because nothing is passed in or returned, no value moves from one
    /// handler to the next, so the order matters only for side effects the handlers cause
    /// themselves.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _CommandButtonEvents_EnterEventHandler();
    
    /// <summary>
    /// Handler type for the Exit event, matching _CommandButtonEvents.Exit, including its out short
    /// Cancel parameter. C# makes every handler assign Cancel before it returns. When several
    /// handlers are combined, each one writes the same variable, so the caller receives whatever
    /// the last handler in the list wrote. For example, if handler A sets Cancel to 1 and handler B
    /// then sets it to 0, the caller sees 0. Keep the parameter as out rather than ref so it
    /// matches the interface declaration, which passes nothing in.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _CommandButtonEvents_ExitEventHandler(out short Cancel);
    
    /// <summary>
    /// Handler type for the GotFocus event, with no arguments and no return value, matching
    /// _CommandButtonEvents.GotFocus. It has the same empty shape as the Click, Enter and LostFocus
    /// delegates. One method can therefore be bound to any of them. A delegate instance of one of
    /// these types still cannot be assigned to a variable of another, because C# treats delegate
    /// types with equal signatures as distinct.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _CommandButtonEvents_GotFocusEventHandler();
    
    /// <summary>
    /// Handler type for the LostFocus event, matching _CommandButtonEvents.LostFocus, with no
    /// arguments and no return value. It forms a pair with the GotFocus delegate above. A handler
    /// that tracks focus can use one method for each, and nothing is handed back to the caller, so
    /// any state those handlers share has to be kept by the subscriber.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _CommandButtonEvents_LostFocusEventHandler();
    
    /// <summary>
    /// Handler type for the DblClick event, matching _CommandButtonEvents.DblClick and its out
    /// short Cancel parameter. The same rule as Exit applies. Each handler must assign Cancel, and
    /// with several subscribers only the value from the last one in the invocation list reaches the
    /// caller. For example, with three handlers writing 0, 1 and 0 in that order, the caller
    /// receives 0. A subscriber that needs its choice to stick must be the last one added, or the
    /// only one.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _CommandButtonEvents_DblClickEventHandler(out short Cancel);
    
    /// <summary>
    /// Handler type for the MouseDown event, matching _CommandButtonEvents.MouseDown. All four
    /// parameters are ref and carry both In and Out, so each value is passed to the handler and any
    /// change it makes is sent back. With several handlers combined, every one receives the same
    /// variables. A change made by one is therefore what the next one reads. For example, if the
    /// first handler changes X from 120 to 0, the second reads 0, and the caller gets the final
    /// value. Keep Button and Shift as short and X and Y as float, or the delegate no longer
    /// matches MouseDown.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _CommandButtonEvents_MouseDownEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Button, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Shift, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref float X, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref float Y);
    
    /// <summary>
    /// Handler type for the MouseMove event, matching _CommandButtonEvents.MouseMove. It has the
    /// same four ref In/Out parameters as MouseDown and MouseUp, so one method taking (ref short,
    /// ref short, ref float, ref float) can be bound to all three delegate types. Changes to
    /// Button, Shift, X or Y pass down the invocation list and back to the caller, just as
    /// described for MouseDown.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _CommandButtonEvents_MouseMoveEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Button, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Shift, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref float X, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref float Y);
    
    /// <summary>
    /// Handler type for the MouseUp event, matching _CommandButtonEvents.MouseUp, with the same
    /// parameter shape as MouseDown and MouseMove. The In and Out attributes on each ref parameter
    /// mirror the interface method one for one. If they were removed from one side only, the
    /// delegate and the interface method would no longer carry the same marshaling direction, even
    /// though the C# signatures would still compile.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _CommandButtonEvents_MouseUpEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Button, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Shift, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref float X, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref float Y);
    
    /// <summary>
    /// Handler type for the KeyDown event, matching _CommandButtonEvents.KeyDown, with KeyCode and
    /// Shift passed as ref short with In and Out. A handler can read both values and overwrite
    /// them, and the result goes back to the caller. With several subscribers, a later handler sees
    /// any value an earlier one wrote. For example, if the first sets KeyCode to 0, the next reads
    /// 0, not the original code.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _CommandButtonEvents_KeyDownEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short KeyCode, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Shift);
    
    /// <summary>
    /// Handler type for the KeyPress event, matching _CommandButtonEvents.KeyPress. Its only
    /// parameter, KeyAscii, is a ref short with In and Out, so a handler receives the value and may
    /// replace it, and the caller gets the value left after the last handler runs. Because it is a
    /// short, any value assigned must fit in its signed 16-bit range.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _CommandButtonEvents_KeyPressEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short KeyAscii);
    
    /// <summary>
    /// Handler type for the KeyUp event, matching _CommandButtonEvents.KeyUp. It has the same two
    /// ref short In/Out parameters as KeyDown, so one method can be bound to both delegate types. A
    /// KeyDown delegate instance still cannot be passed where a KeyUp handler is expected without
    /// wrapping it in a new delegate.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _CommandButtonEvents_KeyUpEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short KeyCode, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Shift);
    
    /// <summary>
    ///_Control
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4176)))]
    [System.Runtime.InteropServices.GuidAttribute("26B96540-8F8E-101B-AF4E-00AA003F0F07")]
    public interface _Control {
        
        /// <summary>
        ///Undo()
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2144)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Undo();
        
        /// <summary>
        ///Dropdown()
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2143)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Dropdown();
        
        /// <summary>
        ///PROPERTY: Boolean , GETTER: Selected(int)
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2113)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        int get_Selected([System.Runtime.InteropServices.InAttribute()] int lRow);
        
        /// <summary>
        ///PROPERTY: Boolean , SETTER: Selected(int)
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2113)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        void set_Selected([System.Runtime.InteropServices.InAttribute()] int lRow, [System.Runtime.InteropServices.InAttribute()] int pRet);
        
        /// <summary>
        ///PROPERTY: Variant, GETTER: ItemData(int)
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2103)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
        object get_ItemData([System.Runtime.InteropServices.InAttribute()] int Index);
        
        /// <summary>
        ///PROPERTY: String  , GETTER: ObjectVerbs(int)
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2105)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string get_ObjectVerbs([System.Runtime.InteropServices.InAttribute()] int Index);
        
        /// <summary>
        ///Requery()
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2018)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Requery();
        
        /// <summary>
        ///SizeToFit()
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2151)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SizeToFit();
        
        /// <summary>
        ///Goto()
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2023)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Goto();
        
        /// <summary>
        ///SetFocus()
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2022)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SetFocus();
        
        /// <summary>
        ///_Evaluate()
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-5)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
        object _Evaluate([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrExpr, [System.Runtime.InteropServices.InAttribute()] ref object[] ppsa);
    }
    
    /// <summary>
    ///ControlInReportEvents
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(34)))]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.ComSourceInterfacesAttribute("Access.__ControlInReportEvents\0\0")]
    [System.Runtime.InteropServices.GuidAttribute("90B322A4-F1D9-11CD-8701-00AA003F0F07")]
    public class _ControlInReportEventsClass : _Control, _ControlInReportEvents, __ControlInReportEvents_Event {
        /// <summary>
        ///Undo()
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2144)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Undo();
        
        /// <summary>
        ///Dropdown()
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2143)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Dropdown();
        
        /// <summary>
        ///PROPERTY: Boolean , GETTER: Selected(int)
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2113)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        public virtual extern int get_Selected([System.Runtime.InteropServices.InAttribute()] int lRow);
        
        /// <summary>
        ///PROPERTY: Boolean , SETTER: Selected(int)
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2113)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        public virtual extern void set_Selected([System.Runtime.InteropServices.InAttribute()] int lRow, [System.Runtime.InteropServices.InAttribute()] int pRet);
        
        /// <summary>
        ///PROPERTY: Variant, GETTER: ItemData(int)
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2103)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
        public virtual extern object get_ItemData([System.Runtime.InteropServices.InAttribute()] int Index);
        
        /// <summary>
        ///PROPERTY: String  , GETTER: ObjectVerbs(int)
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2105)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string get_ObjectVerbs([System.Runtime.InteropServices.InAttribute()] int Index);
        
        /// <summary>
        ///Requery()
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2018)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Requery();
        
        /// <summary>
        ///SizeToFit()
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2151)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SizeToFit();
        
        /// <summary>
        ///Goto()
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2023)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Goto();
        
        /// <summary>
        ///SetFocus()
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2022)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetFocus();
        
        /// <summary>
        ///_Evaluate()
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-5)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
        public virtual extern object _Evaluate([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrExpr, [System.Runtime.InteropServices.InAttribute()] ref object[] ppsa);
    }
    
    /// <summary>
    ///_CurrentProject
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4176)))]
    [System.Runtime.InteropServices.GuidAttribute("9212BA71-3E79-11D1-98BD-006008197D41")]
    public interface _CurrentProject {
        
        /// <summary>
        ///OpenConnection(Optional BaseConnectionString, Optional UserID, Optional Password)
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2272)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void OpenConnection([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object BaseConnectionString, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object UserID, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object Password);
        
        /// <summary>
        ///CloseConnection()
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2270)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void CloseConnection();
    }
    
    /// <summary>
    ///_CustomControl
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4176)))]
    [System.Runtime.InteropServices.GuidAttribute("3B06E968-E47C-11CD-8701-00AA003F0F07")]
    public interface _CustomControl : Office.IAccessible {
        
        /// <summary>
        ///PROPERTY: String  , GETTER: accName(Optional varChild)
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-5003)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1088)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        new string get_accName([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object varChild);
        
        /// <summary>
        ///PROPERTY: String  , GETTER: accValue(Optional varChild)
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-5004)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1088)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        new string get_accValue([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object varChild);

        /// <summary>
        ///PROPERTY: String  , GETTER: accDescription(Optional varChild)
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-5005)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1088)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        new string get_accDescription([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object varChild);
        
        /// <summary>
        ///PROPERTY: Variant, GETTER: accRole(Optional varChild)
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-5006)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1088)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
        new object get_accRole([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object varChild);
        
        /// <summary>
        ///PROPERTY: Variant, GETTER: accState(Optional varChild)
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-5007)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1088)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
        new object get_accState([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object varChild);
        
        /// <summary>
        ///PROPERTY: String  , GETTER: accHelp(Optional varChild)
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-5008)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1088)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        new string get_accHelp([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object varChild);

        /// <summary>
        ///PROPERTY: Int32   , GETTER: accHelpTopic(String,Optional varChild)
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-5009)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1088)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        int get_accHelpTopic([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] out string pszHelpFile, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object varChild);
        
        /// <summary>
        ///PROPERTY: String  , GETTER: accKeyboardShortcut(Optional varChild)
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-5010)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1088)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        new string get_accKeyboardShortcut([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object varChild);

        /// <summary>
        ///PROPERTY: String  , GETTER: accDefaultAction(Optional varChild)
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-5013)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1088)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        new string get_accDefaultAction([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object varChild);
        
        /// <summary>
        ///accSelect(int,Optional varChild)
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-5014)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1088)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        new void accSelect([System.Runtime.InteropServices.InAttribute()] int flagsSelect, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object varChild);
        
        /// <summary>
        ///accLocation(out Int32, out Int32, out Int32, out Int32,Optional varChild)
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-5015)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1088)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        new void accLocation(out int pxLeft, out int pyTop, out int pcxWidth, out int pcyHeight, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object varChild);
        
        /// <summary>
        ///accNavigate(Int32,Optional varStart)
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-5016)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1088)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
        object accNavigate([System.Runtime.InteropServices.InAttribute()] int navDir, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object varStart);
        
        /// <summary>
        ///accHitTest(Int32,Int32)
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-5017)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1088)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
        object accHitTest([System.Runtime.InteropServices.InAttribute()] int xLeft, [System.Runtime.InteropServices.InAttribute()] int yTop);
        
        /// <summary>
        ///accDoDefaultAction(Optional varChild)
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-5018)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1088)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        new void accDoDefaultAction([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object varChild);
        
        /// <summary>
        ///PROPERTY SET: String  , SETTER: accName(Optional varChild)
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-5003)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1088)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        new void set_accName([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object varChild, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string pszName);

        /// <summary>
        ///PROPERTY SET: String  , SETTER: accValue(Optional varChild)
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-5004)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1088)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        new void set_accValue([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object varChild, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string pszValue);
        
        /// <summary>
        ///PROPERTY: String  , GETTER: ObjectVerbs(int)
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2105)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        new string get_ObjectVerbs([System.Runtime.InteropServices.InAttribute()] int Index);
        
        /// <summary>
        ///SizeToFit()
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2151)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        new void SizeToFit();
        
        /// <summary>
        ///Requery()
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2018)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        new void Requery();
        
        /// <summary>
        ///Goto()
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2023)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        new void Goto();
        
        /// <summary>
        ///SetFocus()
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2022)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        new void SetFocus();
        
        /// <summary>
        ///_Evaluate()
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-5)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
        new object _Evaluate([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrExpr, [System.Runtime.InteropServices.InAttribute()] ref object[] ppsa);
    }
}
