/*
 * Declares managed views of Access COM types so .NET code can call a custom control hosted in a
 * report, receive control and lifecycle events, and apply a theme to a data access page. Every
 * method is extern with InternalCall, so no body runs in managed code: each call goes through the
 * runtime to the underlying COM object, which is identified by the Guid on its imported type. Each
 * event interface is paired with ComVisible(false) delegates whose signatures copy its methods one
 * for one. The report control's accessibility members take an optional VARIANT argument that
 * selects the element being queried.
 */
namespace Access
{
    using System;
    using System.Diagnostics.CodeAnalysis;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Security;

    /// <summary>
    /// Events raised by a custom control. The COM object calls these methods on a sink, so a sink
    /// must implement all five with exactly these signatures.
    /// </summary>
    [ComImport()]
    [TypeLibType(((short)(16)))]
    [Guid("BC9E4352-F037-11CD-8701-00AA003F0F07")]
    [InterfaceType(((short)(1)))]
    public interface _CustomControlEvents
    {
        /// <summary>
        /// Code is passed by ref and marked In and Out, so the handler reads the incoming value and
        /// whatever it leaves there goes back to the caller.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Updated([In(), Out()] ref short Code);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Enter();
        
        /// <summary>
        /// Cancel is out only, so every handler must assign it before returning; its value is the
        /// only result the control receives.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Exit(out short Cancel);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void GotFocus();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void LostFocus();
    }

    /// <summary>
    /// Each of these five delegates mirrors one _CustomControlEvents method. If a signature changes
    /// here without the matching interface method, the pairing breaks. ComVisible(false) keeps the
    /// delegates out of what COM sees.
    /// </summary>
    [ComVisible(false)]
    public delegate void _CustomControlEvents_EnterEventHandler();

    [ComVisible(false)]
    public delegate void _CustomControlEvents_ExitEventHandler(out short Cancel);

    [ComVisible(false)]
    public delegate void _CustomControlEvents_GotFocusEventHandler();

    [ComVisible(false)]
    public delegate void _CustomControlEvents_LostFocusEventHandler();

    [ComVisible(false)]
    public delegate void _CustomControlEvents_UpdatedEventHandler([In(), Out()] ref short Code);

    /// <summary>
    /// Class for a custom control in a report. ComImport means instances are created by, and backed
    /// by, the COM class with this Guid. ComSourceInterfaces names _CustomControlInReportEvents as
    /// the event source, and the double null ends the attribute's null-separated list.
    /// </summary>
    [ComImport()]
    [Guid("300471E0-7426-11CE-AB63-00AA0042B7CE")]
    [ComSourceInterfaces("Access._CustomControlInReportEvents\0\0")]
    [TypeLibType(((short)(34)))]
    [ClassInterface(((short)(0)))]
    public class _CustomControlInReportClass : _CustomControl, _CustomControlInReport, _CustomControlInReportEvents_Event
    {
        
        /// <summary>
        /// Accessibility getters marshal varChild as an optional VARIANT and return BSTRs converted
        /// to string. Each get_ shares its DispId with a set_ further down: get_accName and
        /// set_accName both use -5003, so the id names the property, not the direction of access.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [TypeLibFunc(((short)(1088)))]
        [DispId(-5003)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_accName([In, Optional(), MarshalAs(UnmanagedType.Struct)] object varChild);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [TypeLibFunc(((short)(1088)))]
        [DispId(-5004)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_accValue([In, Optional(), MarshalAs(UnmanagedType.Struct)] object varChild);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [TypeLibFunc(((short)(1088)))]
        [DispId(-5005)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_accDescription([In, Optional(), MarshalAs(UnmanagedType.Struct)] object varChild);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [TypeLibFunc(((short)(1088)))]
        [DispId(-5006)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object get_accRole([In, Optional(), MarshalAs(UnmanagedType.Struct)] object varChild);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [TypeLibFunc(((short)(1088)))]
        [DispId(-5007)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object get_accState([In, Optional(), MarshalAs(UnmanagedType.Struct)] object varChild);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [TypeLibFunc(((short)(1088)))]
        [DispId(-5008)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_accHelp([In, Optional(), MarshalAs(UnmanagedType.Struct)] object varChild);
        
        /// <summary>
        /// This call returns two results: the help topic id as the return value and the help file
        /// path through pszHelpFile.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [TypeLibFunc(((short)(1088)))]
        [DispId(-5009)]
        public virtual extern int get_accHelpTopic([MarshalAs(UnmanagedType.BStr)] out string pszHelpFile, [In, Optional(), MarshalAs(UnmanagedType.Struct)] object varChild);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [TypeLibFunc(((short)(1088)))]
        [DispId(-5010)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_accKeyboardShortcut([In, Optional(), MarshalAs(UnmanagedType.Struct)] object varChild);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [TypeLibFunc(((short)(1088)))]
        [DispId(-5013)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_accDefaultAction([In, Optional(), MarshalAs(UnmanagedType.Struct)] object varChild);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(((short)(1088)))]
        [DispId(-5014)]
        public virtual extern void accSelect([In] int flagsSelect, [In, Optional(), MarshalAs(UnmanagedType.Struct)] object varChild);
        
        /// <summary>
        /// The bounding box comes back only through the four out ints; the method itself returns
        /// nothing.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(((short)(1088)))]
        [DispId(-5015)]
        public virtual extern void accLocation(out int pxLeft, out int pyTop, out int pcxWidth, out int pcyHeight, [In, Optional(), MarshalAs(UnmanagedType.Struct)] object varChild);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(((short)(1088)))]
        [DispId(-5016)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object accNavigate([In] int navDir, [In, Optional(), MarshalAs(UnmanagedType.Struct)] object varStart);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(((short)(1088)))]
        [DispId(-5017)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object accHitTest([In] int xLeft, [In] int yTop);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(((short)(1088)))]
        [DispId(-5018)]
        public virtual extern void accDoDefaultAction([In, Optional(), MarshalAs(UnmanagedType.Struct)] object varChild);
        
        /// <summary>
        /// Setters take the child selector first and the new value last, and both arguments are
        /// optional. The value is sent as a BSTR.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [TypeLibFunc(((short)(1088)))]
        [DispId(-5003)]
        public virtual extern void set_accName([In, Optional(), MarshalAs(UnmanagedType.Struct)] object varChild, [In, Optional(), MarshalAs(UnmanagedType.BStr)] string pszName);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [TypeLibFunc(((short)(1088)))]
        [DispId(-5004)]
        public virtual extern void set_accValue([In, Optional(), MarshalAs(UnmanagedType.Struct)] object varChild, [In, Optional(), MarshalAs(UnmanagedType.BStr)] string pszValue);
        
        /// <summary>
        /// Index selects one verb, and each call returns a single verb as a BSTR string.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(2105)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_ObjectVerbs([In] int Index);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(2151)]
        public virtual extern void SizeToFit();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(2018)]
        public virtual extern void Requery();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(((short)(64)))]
        [DispId(2023)]
        public virtual extern void Goto();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(2022)]
        public virtual extern void SetFocus();
        
        /// <summary>
        /// Evaluates the expression text in bstrExpr with the arguments in ppsa. The array is
        /// passed by ref, so if the COM side replaces it, the caller's variable sees the new array.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(((short)(64)))]
        [DispId(-5)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object _Evaluate([In, MarshalAs(UnmanagedType.BStr)] string bstrExpr, [In] ref object[] ppsa);
    }

    /// <summary>
    /// Two lifecycle events with no arguments. A sink implements both, and the two delegates below
    /// copy their signatures.
    /// </summary>
    [ComImport()]
    [Guid("58BF3100-B580-11CF-89A8-00A0C9054129")]
    [TypeLibType(((short)(16)))]
    [InterfaceType(((short)(1)))]
    public interface _DummyEvents
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Initialize();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Terminate();
    }

    /// <summary>
    /// ComVisible(false) hides these delegates from COM. Each one matches a _DummyEvents method
    /// with no parameters.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DummyEvents_InitializeEventHandler();

    [ComVisible(false)]
    public delegate void _DummyEvents_TerminateEventHandler();

    /// <summary>
    /// Interface for a data access page. DefaultMember names Document as the member reached when
    /// callers invoke the object by reflection with an empty member name.
    /// </summary>
    [ComImport()]
    [Guid("493D8A72-1DB1-11D1-98A2-006008197D41")]
    [TypeLibType(((short)(4176)))]
    [DefaultMember("Document")]
    public interface _DataAccessPage
    {
        /// <summary>
        /// ThemeName travels as a BSTR. The call returns nothing, so a failing HRESULT surfaces as
        /// an exception instead of a return value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(2258)]
        void ApplyTheme([In, MarshalAs(UnmanagedType.BStr)] string ThemeName);
    }
}
