/*
 * Declares the managed view of a COM form object, so .NET code can call into it through a
 * runtime-callable wrapper. It begins with accessibility members such as name, value, role, state,
 * location, navigation, hit testing and default action. Form operations follow, including Undo,
 * Recalc, Requery, Refresh, Repaint, GoToPage and SetFocus, along with accessors that return
 * section and default-control interfaces, a COM enumerator and an expression evaluator. Strings
 * are marshaled as BSTRs, loosely typed arguments and results as VARIANTs, and interface results
 * as wrapped COM pointers. Because it also extends IEnumerable, a foreach over a form walks
 * whatever the COM enumerator yields.
 */
namespace Access
{
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// ComImport marks this as an existing COM interface, and the GUID is its interface ID, so
    /// casting a COM object to _Form succeeds only if that object answers this IID. With no
    /// InterfaceTypeAttribute the runtime treats the interface as dual, so vtable-bound calls
    /// follow the declaration order below; reordering, inserting or deleting a member shifts every
    /// later slot. get_accName and set_accName share DispId -5003, and get_accValue and
    /// set_accValue share -5004, so each pair reads and writes one dispatch property.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(4176)]
    [System.Runtime.InteropServices.GuidAttribute("E5135D80-8F8D-101B-AF4E-00AA003F0F07")]
    public interface _Form : Office.IAccessible, System.Collections.IEnumerable
    {
        /// <param name="varChild">Optional Object</param>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.InteropServices.DispIdAttribute(-5003)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(1088)]
        string get_accName([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.InAttribute()] object varChild);

        /// <param name="varChild">Optional Object</param>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(1088)]
        [System.Runtime.InteropServices.DispIdAttribute(-5004)]
        string get_accValue([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.InAttribute()] object varChild);

        /// <param name="varChild">Optional Object</param>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.InteropServices.DispIdAttribute(-5005)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(1088)]
        string get_accDescription([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.InAttribute()] object varChild);

        /// <param name="varChild">Optional Object</param>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(1088)]
        [System.Runtime.InteropServices.DispIdAttribute(-5006)]
        object get_accRole([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.InAttribute()] object varChild);

        /// <param name="varChild">Optional Object</param>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(1088)]
        [System.Runtime.InteropServices.DispIdAttribute(-5007)]
        object get_accState([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.InAttribute()] object varChild);

        /// <param name="varChild">Optional Object</param>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.InteropServices.DispIdAttribute(-5008)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(1088)]
        string get_accHelp([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.InAttribute()] object varChild);

        /// <param name="varChild">Optional Object</param>
        [System.Runtime.InteropServices.TypeLibFuncAttribute(1088)]
        [System.Runtime.InteropServices.DispIdAttribute(-5009)]
        int get_accHelpTopic([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] out string pszHelpFile, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.InAttribute()] object varChild);

        /// <param name="varChild">Optional Object</param>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.InteropServices.DispIdAttribute(-5010)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(1088)]
        string get_accKeyboardShortcut([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.InAttribute()] object varChild);

        /// <param name="varChild">Optional Object</param>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.InteropServices.DispIdAttribute(-5013)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(1088)]
        string get_accDefaultAction([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.InAttribute()] object varChild);

        /// <param name="varChild">Optional Object</param>
        [System.Runtime.InteropServices.TypeLibFuncAttribute(1088)]
        [System.Runtime.InteropServices.DispIdAttribute(-5014)]
        void accSelect([System.Runtime.InteropServices.InAttribute()] int flagsSelect, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.InAttribute()] object varChild);

        /// <param name="varChild">Optional Object</param>
        [System.Runtime.InteropServices.TypeLibFuncAttribute(1088)]
        [System.Runtime.InteropServices.DispIdAttribute(-5015)]
        void accLocation(out int pxLeft, out int pyTop, out int pcxWidth, out int pcyHeight, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.InAttribute()] object varChild);

        /// <summary>
        /// navDir goes as a plain int and the optional varStart as a VARIANT. The result also comes
        /// back as a VARIANT, so the caller gets an object whose runtime type depends on what the
        /// server puts in it and must check that type before use.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
        [System.Runtime.InteropServices.DispIdAttribute(-5016)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(1088)]
        object accNavigate([System.Runtime.InteropServices.InAttribute()] int navDir, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.InAttribute()] object varStart);

        /// <summary>
        /// This is the only accessibility member here without an optional VARIANT argument; it
        /// takes two int coordinates and, like accNavigate, returns a VARIANT surfaced as object.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
        [System.Runtime.InteropServices.DispIdAttribute(-5017)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(1088)]
        object accHitTest([System.Runtime.InteropServices.InAttribute()] int xLeft, [System.Runtime.InteropServices.InAttribute()] int yTop);

        /// <param name="varChild">Optional Object</param>
        [System.Runtime.InteropServices.TypeLibFuncAttribute(1088)]
        [System.Runtime.InteropServices.DispIdAttribute(-5018)]
        void accDoDefaultAction([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.InAttribute()] object varChild);

        /// <param name="varChild">Optional Object</param>
        [System.Runtime.InteropServices.TypeLibFuncAttribute(1088)]
        [System.Runtime.InteropServices.DispIdAttribute(-5003)]
        void set_accName([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.InAttribute()] object varChild, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.InAttribute()] string pszName);

        /// <param name="varChild">Optional Object</param>
        [System.Runtime.InteropServices.TypeLibFuncAttribute(1088)]
        [System.Runtime.InteropServices.DispIdAttribute(-5004)]
        void set_accValue([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.InAttribute()] object varChild, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.InAttribute()] string pszValue);

        /// <summary>
        /// Undo and the parameterless calls after it up to SetFocus carry no TypeLibFunc flags.
        /// With the default signature handling, a failing HRESULT from any of them is raised as an
        /// exception rather than returned.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2145)]
        void Undo();

        /// <summary>
        /// ControlType is passed by value as an int, and the result is marshaled as an interface
        /// pointer that arrives as a _Control wrapper; which values of ControlType are valid is
        /// decided by the COM object.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(2150)]
        _Control get_DefaultControl([System.Runtime.InteropServices.InAttribute()] int ControlType);

        /// <summary>
        /// Index is marshaled as a VARIANT, so any value the interop layer can box into one may be
        /// passed. Unlike the varChild arguments it has no optional marker, so it must always be
        /// supplied.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(2088)]
        _Section get_Section([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.InAttribute()] object Index);

        /// <summary>
        /// Recalc, Requery, Refresh and Repaint share the same empty signature but have distinct
        /// DispIds (2017, 2018, -550, 2020), so swapping one call for another still compiles while
        /// asking the server for a different action.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2017)]
        void Recalc();

        [System.Runtime.InteropServices.DispIdAttribute(2018)]
        void Requery();

        /// <summary>
        /// Refresh uses -550, the standard dispatch ID reserved for a refresh method, rather than a
        /// number from the form's own range.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-550)]
        void Refresh();

        [System.Runtime.InteropServices.DispIdAttribute(2020)]
        void Repaint();

        /// <summary>
        /// Right and Down default to 0, so GoToPage(3) sends PageNumber 3 with both offsets zero.
        /// C# bakes default values into each call site at compile time, so changing them here
        /// affects only callers that are recompiled.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2021)]
        void GoToPage([System.Runtime.InteropServices.InAttribute()] int PageNumber, [System.Runtime.InteropServices.InAttribute()] int Right = 0, [System.Runtime.InteropServices.InAttribute()] int Down = 0);

        [System.Runtime.InteropServices.DispIdAttribute(2022)]
        void SetFocus();

        /// <summary>
        /// DispId -4 is the standard new-enumerator ID. The server returns an IEnumVARIANT, and
        /// EnumeratorToEnumVariantMarshaler turns it into an IEnumerator, which is what lets
        /// foreach and the IEnumerable base work on a form. The marshaler is named by an
        /// assembly-qualified string, so that assembly must load for the call to succeed.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        [System.Runtime.InteropServices.DispIdAttribute(-4)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(65)]
        System.Collections.IEnumerator GetEnumerator();

        /// <summary>
        /// DispId -5 is the standard evaluate ID. bstrExpr is sent as a BSTR, and the params array
        /// lets callers add any number of arguments, which are sent as a SAFEARRAY of VARIANTs;
        /// _Evaluate("x") passes an empty array. The result comes back as a VARIANT.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
        [System.Runtime.InteropServices.DispIdAttribute(-5)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(64)]
        object _Evaluate([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] [System.Runtime.InteropServices.InAttribute()] string bstrExpr, [System.Runtime.InteropServices.InAttribute()] params object[] ppsa);
    }
}
