/*
 * Declares managed views of COM interfaces so .NET code can drive a query-engine component through
 * runtime-callable wrappers. Each interface is bound to its COM counterpart by its GUID attribute,
 * and every call is forwarded by the runtime to the underlying COM object, which holds all the
 * state. Most interfaces are dual, so their members can be reached through the vtable or,
 * late-bound, by DispId; the persistence interface is IUnknown-only. The collection interfaces
 * share one pattern: a GetEnumerator exposed as DISPID -4 so foreach works, VARIANT-typed Remove
 * indexes and, on most of them, a BuildSchemaRowset that takes a connection and returns a
 * QERowset. No member uses PreserveSig, so a failing HRESULT surfaces as a managed exception and
 * the declared return type is the COM retval.
 */
namespace CRQUERYENGINE
{
    /// <summary>
    /// InterfaceType value 1 is ComInterfaceType.InterfaceIsIUnknown, so this interface has no
    /// IDispatch part and can be reached only through its vtable, never late-bound by DispId.
    /// TypeLibType 0x0190 combines FHidden, FNonExtensible and FOleAutomation.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.InterfaceTypeAttribute((short)1)]
    [System.Runtime.InteropServices.GuidAttribute("7B1A9771-998A-11D4-AACA-00D0B75DB31F")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute((short)(0x0190))]
    public interface IQEPersist
    {
        
        /// <summary>
        /// With an IUnknown-based layout and no base interface, declaration order fixes the vtable
        /// slots. PrepareToSave is slot 3 and SaveObject is slot 4, right after QueryInterface,
        /// AddRef and Release. Reordering or inserting members here would make calls land on the
        /// wrong COM method.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void PrepareToSave([System.Runtime.InteropServices.InAttribute()] int saveStateCookie);
        
        /// <summary>
        /// Takes the same kind of int cookie as PrepareToSave. The interface itself enforces no
        /// call order between the two methods, so any sequencing rule belongs to the implementing
        /// object and its callers.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SaveObject([System.Runtime.InteropServices.InAttribute()] int saveStateCookie);
    }
    /// <summary>
    /// TypeLibType 0x10C0 is FDispatchable, FDual and FNonExtensible, the flag set shared by every
    /// remaining interface here. Their members can be called through the vtable or late-bound by
    /// DispId, and the object's IDispatch exposes nothing beyond its type information.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("210D3808-32A9-11D4-AAA2-00902741F1FC")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute((short)(0x10C0))]
    public interface IQEQueryInfo : CRQUERYENGINE.IQEBase
    {
        
        /// <summary>
        /// The parameter is optional for C# callers: OpenRowset() passes QEOpenRowset_Default. The
        /// result comes back as a COM interface pointer wrapped as a QERowset. A failing HRESULT
        /// raises an exception rather than producing a result.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(9)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        CRQUERYENGINE.QERowset OpenRowset([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(CRQUERYENGINE.QEOpenRowsetOptionEnum.QEOpenRowset_Default)] CRQUERYENGINE.QEOpenRowsetOptionEnum openRowsetOptions);
        
        /// <summary>
        /// The return value is marshaled as a VARIANT (UnmanagedType.Struct), so the managed
        /// object's runtime type follows whatever VARIANT type the COM object fills in, and callers
        /// must check it or cast it. forDisplay defaults to true, so BuildCommands() is the same
        /// call as BuildCommands(true).
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(10)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
        object BuildCommands([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(true)] bool forDisplay);
    }
    /// <summary>
    /// Callers reach these members by casting a wrapper. The cast makes the runtime call
    /// QueryInterface with this GUID and throw InvalidCastException if the COM object does not
    /// support it.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("882CF9C3-429B-11D4-BF2A-00609708411E")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute((short)(0x10C0))]
    public interface IQEExpressionField : CRQUERYENGINE.IQEField
    {
        
        /// <summary>
        /// Parse takes no arguments and returns nothing. The only outcome managed code can see is
        /// success, or an exception converted from a failing HRESULT.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(104)]
        void Parse();
    }
    /// <summary>
    /// Inheriting System.Collections.IEnumerable lets C# run foreach over a fields collection; the
    /// GetEnumerator redeclared below is what serves that loop.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("210D37FC-32A9-11D4-AAA2-00902741F1FC")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute((short)(0x10C0))]
    public interface IQEFields : CRQUERYENGINE.IQEBase, System.Collections.IEnumerable
    {
        
        /// <summary>
        /// DISPID -4 is DISPID_NEWENUM. The COM side returns an IEnumVARIANT, and
        /// EnumeratorToEnumVariantMarshaler wraps it as an IEnumerator, so each item arrives as
        /// object and must be cast. TypeLibFunc 0x1 is FRestricted, which hides the member from
        /// type-library browsers. The new modifier gives this interface its own GetEnumerator bound
        /// to that DispId.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute((short)(0x1))]
        [System.Runtime.InteropServices.DispIdAttribute(-4)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new System.Collections.IEnumerator GetEnumerator();
        
        /// <summary>
        /// Add takes the field as a COM interface pointer. Whether a duplicate or null field is
        /// accepted is decided by the COM object, and any rejection arrives as an exception.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        void Add([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] CRQUERYENGINE.IQEField pField);
        
        /// <summary>
        /// index is marshaled as a VARIANT, so an int, a string or another convertible value can be
        /// passed. Which kinds the collection accepts, and how it treats an out-of-range value, is
        /// decided by the COM object.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        void Remove([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object index);
        
        /// <summary>
        /// Needs a QEConnection and hands back a QERowset, so schema data comes out through the
        /// same rowset type that OpenRowset returns.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        CRQUERYENGINE.QERowset BuildSchemaRowset([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] CRQUERYENGINE.QEConnection pConnection);
    }
    /// <summary>
    /// Only enumeration and BuildSchemaRowset are declared here, so indexes cannot be added or
    /// removed through this interface's own members.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("210D3804-32A9-11D4-AAA2-00902741F1FC")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute((short)(0x10C0))]
    public interface IQEIndexes : CRQUERYENGINE.IQEBase, System.Collections.IEnumerable
    {
        
        /// <summary>
        /// Same DISPID_NEWENUM enumeration as on the fields collection; items come back as object.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute((short)(0x1))]
        [System.Runtime.InteropServices.DispIdAttribute(-4)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new System.Collections.IEnumerator GetEnumerator();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        CRQUERYENGINE.QERowset BuildSchemaRowset([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] CRQUERYENGINE.QEConnection pConnection);
    }
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("210D3806-32A9-11D4-AAA2-00902741F1FC")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute((short)(0x10C0))]
    public interface IQEIndex : CRQUERYENGINE.IQEBase
    {
        
        /// <summary>
        /// TypeLibFunc 0x40 is FHidden, which keeps Update out of type-library browsers while
        /// leaving it callable. The bool is the method's retval, which COM interop marshals by
        /// default as a VARIANT_BOOL, so VARIANT_TRUE (-1) arrives as true and 0 arrives as false.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute((short)(0x40))]
        [System.Runtime.InteropServices.DispIdAttribute(6)]
        bool Update([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] CRQUERYENGINE.QEIndex pIndex);
    }
    /// <summary>
    /// The links collection offers enumeration, Add, Remove and BuildSchemaRowset, the same
    /// four-member shape as the fields collection.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("62DC80F5-7619-4ADD-BFCD-6BF5A1AF982F")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute((short)(0x10C0))]
    public interface IQELinks : CRQUERYENGINE.IQEBase, System.Collections.IEnumerable
    {
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute((short)(0x1))]
        [System.Runtime.InteropServices.DispIdAttribute(-4)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new System.Collections.IEnumerator GetEnumerator();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        void Add([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] CRQUERYENGINE.QELink pLink);
        
        /// <summary>
        /// As on the other collections, the index travels as a VARIANT, and its accepted kinds are
        /// set by the COM object.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        void Remove([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object index);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        CRQUERYENGINE.QERowset BuildSchemaRowset([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] CRQUERYENGINE.QEConnection pConnection);
    }
    /// <summary>
    /// Only enumeration is declared, with no Add, Remove or BuildSchemaRowset, so items can be read
    /// with foreach but not changed through this interface's own members.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("1AAB8B56-0D19-4FF7-9F93-7B1EAE134C21")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute((short)(0x10C0))]
    public interface IQEObjects : CRQUERYENGINE.IQEBase, System.Collections.IEnumerable
    {
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute((short)(0x1))]
        [System.Runtime.InteropServices.DispIdAttribute(-4)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new System.Collections.IEnumerator GetEnumerator();
    }
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("A6C27DA3-7396-11D4-AAC5-00902741F1FC")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute((short)(0x10C0))]
    public interface IQEForeignKeyInfoItems : CRQUERYENGINE.IQEBase, System.Collections.IEnumerable
    {
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute((short)(0x1))]
        [System.Runtime.InteropServices.DispIdAttribute(-4)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new System.Collections.IEnumerator GetEnumerator();
        
        /// <summary>
        /// Foreign-key items are read-only here: besides enumeration, only the schema rowset
        /// builder is declared.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        CRQUERYENGINE.QERowset BuildSchemaRowset([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] CRQUERYENGINE.QEConnection pConnection);
    }
    /// <summary>
    /// Pairs parameters with values. Add takes a parameter together with a value, and items can be
    /// reached by int position through GetNthParameter, by enumeration, or by a VARIANT index
    /// through get_Value.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("210D380C-32A9-11D4-AAA2-00902741F1FC")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute((short)(0x10C0))]
    public interface IQEParameterValues : CRQUERYENGINE.IQEBase, System.Collections.IEnumerable
    {
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute((short)(0x1))]
        [System.Runtime.InteropServices.DispIdAttribute(-4)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new System.Collections.IEnumerator GetEnumerator();
        
        /// <summary>
        /// Takes a plain int position rather than the VARIANT index used elsewhere. Whether
        /// counting starts at 0 or 1, and what an out-of-range position does, is decided by the COM
        /// object.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        CRQUERYENGINE.QEParameter GetNthParameter([System.Runtime.InteropServices.InAttribute()] int index);
        
        /// <summary>
        /// newValue is marshaled as a VARIANT, so any managed value convertible to one can be
        /// paired with the parameter passed as an interface pointer.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        void Add([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] CRQUERYENGINE.QEParameter pParameter, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object newValue);
        
        /// <summary>
        /// Despite the name pParameter, the argument is a VARIANT rather than an interface pointer.
        /// It can therefore carry a position as well as a wrapped COM object, which marshals as
        /// VT_DISPATCH or VT_UNKNOWN.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        void Remove([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object pParameter);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(5)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        CRQUERYENGINE.QERowset BuildSchemaRowset([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] CRQUERYENGINE.QEConnection pConnection);
        
        /// <summary>
        /// SpecialName with the get_ prefix marks this as the getter of an indexed property named
        /// Value. C# cannot use parameterized named properties, so callers invoke get_Value(index)
        /// directly. Both the index and the result are VARIANTs.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.InteropServices.DispIdAttribute(6)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
        object get_Value([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object index);
    }
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("210D3802-32A9-11D4-AAA2-00902741F1FC")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute((short)(0x10C0))]
    public interface IQEParameter : CRQUERYENGINE.IQEField
    {
        
        /// <summary>
        /// Same shape as the index Update: hidden through FHidden (0x40), it takes another
        /// QEParameter and returns a VARIANT_BOOL converted to bool, but is reached late-bound as
        /// DispId 106.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute((short)(0x40))]
        [System.Runtime.InteropServices.DispIdAttribute(106)]
        bool Update([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] CRQUERYENGINE.QEParameter pParam);
    }
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("210D3800-32A9-11D4-AAA2-00902741F1FC")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute((short)(0x10C0))]
    public interface IQEParameters : CRQUERYENGINE.IQEBase, System.Collections.IEnumerable
    {
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute((short)(0x1))]
        [System.Runtime.InteropServices.DispIdAttribute(-4)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new System.Collections.IEnumerator GetEnumerator();
        
        /// <summary>
        /// The parameters collection exposes only enumeration and this builder, so it offers no Add
        /// or Remove of its own.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        CRQUERYENGINE.QERowset BuildSchemaRowset([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] CRQUERYENGINE.QEConnection pConnection);
    }
    /// <summary>
    /// Of the collections here, only this one has RemoveAll and a text form through ToString and
    /// FromString, along with the hidden Flatten.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("B7E86061-329E-11D4-AAA2-00902741F1FC")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute((short)(0x10C0))]
    public interface IQEProperties : CRQUERYENGINE.IQEBase, System.Collections.IEnumerable
    {
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute((short)(0x1))]
        [System.Runtime.InteropServices.DispIdAttribute(-4)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new System.Collections.IEnumerator GetEnumerator();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        void Add([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] CRQUERYENGINE.QEProperty pProperty);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        void Remove([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object index);
        
        /// <summary>
        /// RemoveAll needs no index, so it avoids the VARIANT index that Remove requires.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        void RemoveAll();
        
        /// <summary>
        /// The new modifier hides object.ToString only for calls made through an IQEProperties
        /// reference. Those calls go to the COM method at DispId 5 and return a BSTR converted to
        /// string. A call made through an object reference still resolves to the wrapper's own
        /// ToString.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(5)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        new string ToString();
        
        /// <summary>
        /// FromString takes a BSTR. Nothing in the declaration promises that it accepts every
        /// string ToString returns, so whether the two round-trip depends on the COM object.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(6)]
        void FromString([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string strVal);
        
        /// <summary>
        /// Hidden with FHidden (0x40) like the Update methods; the parent property name is passed
        /// as a BSTR.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute((short)(0x40))]
        [System.Runtime.InteropServices.DispIdAttribute(7)]
        void Flatten([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string parentPropName);
        
        /// <summary>
        /// This builder is DispId 8, whereas the same method is 2, 4 or 5 on other collections.
        /// DispIds are scoped to each interface, so late-bound callers must use the value given in
        /// this declaration.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(8)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        CRQUERYENGINE.QERowset BuildSchemaRowset([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] CRQUERYENGINE.QEConnection pConnection);
    }
    /// <summary>
    /// Cursor and lifetime operations for a rowset: the Move methods reposition it, Close ends it,
    /// and WriteXml and Encapsulate export it. Each member is a direct COM call, and no managed
    /// state is kept between calls.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("210D380E-32A9-11D4-AAA2-00902741F1FC")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute((short)(0x10C0))]
    public interface IQERowset : CRQUERYENGINE.IQEBase
    {
        
        /// <summary>
        /// Cancel takes no arguments and returns nothing, so only an exception can report that the
        /// call failed.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        void Cancel();
        
        /// <summary>
        /// The four Move methods return void, so moving past either end cannot show up as a return
        /// value. Only an exception, raised if the COM object fails the call, can signal it.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        void MoveFirst();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        void MoveNext();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(5)]
        void MovePrevious();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(6)]
        void MoveLast();
        
        /// <summary>
        /// Takes no arguments, so the rowset's own state is the only input. The QETable comes back
        /// as an interface pointer.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(17)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        CRQUERYENGINE.QETable BuildTableForRowset();
        
        /// <summary>
        /// Only xmlFileName is required. WriteXml("out.xml") passes overwriteExistingFile = true,
        /// xmlOptions = QERowsetXml_Default and nRows = 0, so omitting the flag requests
        /// overwriting; pass false explicitly to ask otherwise.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(19)]
        void WriteXml([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string xmlFileName, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(true)] bool overwriteExistingFile, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(CRQUERYENGINE.QERowsetXmlOptionEnum.QERowsetXml_Default)] CRQUERYENGINE.QERowsetXmlOptionEnum xmlOptions, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(0)] int nRows);
        
        /// <summary>
        /// Close is a method on the COM object and does not release the runtime wrapper. The COM
        /// reference stays alive until the wrapper itself is released.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(20)]
        void Close();
        
        /// <summary>
        /// saveFormat is required even though it follows the optional vtDestination, so a
        /// positional C# call must supply vtDestination; a named argument such as
        /// Encapsulate(saveFormat: f) lets it be omitted. nRowsToEncapsulate defaults to 0 and
        /// encapOptions to QEEncapsulateRowset_Default. The result is a VARIANT whose type the COM
        /// object chooses.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(21)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
        object Encapsulate([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object vtDestination, [System.Runtime.InteropServices.InAttribute()] CRQUERYENGINE.QESaveFormatEnum saveFormat, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(0)] int nRowsToEncapsulate, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(CRQUERYENGINE.QEEncapsulateRowsetOptionEnum.QEEncapsulateRowset_Default)] CRQUERYENGINE.QEEncapsulateRowsetOptionEnum encapOptions);
    }
    /// <summary>
    /// Rowset columns are exposed as an enumerable collection, with their own schema rowset builder
    /// at DispId 2.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("210D3811-32A9-11D4-AAA2-00902741F1FC")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute((short)(0x10C0))]
    public interface IQERowsetColumns : CRQUERYENGINE.IQEBase, System.Collections.IEnumerable
    {
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute((short)(0x1))]
        [System.Runtime.InteropServices.DispIdAttribute(-4)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new System.Collections.IEnumerator GetEnumerator();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        CRQUERYENGINE.QERowset BuildSchemaRowset([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] CRQUERYENGINE.QEConnection pConnection);
    }
    /// <summary>
    /// Range nodes support enumeration, Add and Remove, but this collection has no
    /// BuildSchemaRowset.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("210D381C-32A9-11D4-AAA2-00902741F1FC")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute((short)(0x10C0))]
    public interface IQERangeInfoNodes : CRQUERYENGINE.IQEBase, System.Collections.IEnumerable
    {
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute((short)(0x1))]
        [System.Runtime.InteropServices.DispIdAttribute(-4)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new System.Collections.IEnumerator GetEnumerator();
        
        /// <summary>
        /// Add takes a QERangeInfoNode interface pointer, the same type that the node's Append
        /// methods accept.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        void Add([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] CRQUERYENGINE.QERangeInfoNode pRangeNode);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        void Remove([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object index);
    }
    /// <summary>
    /// DefaultMemberAttribute names Value as the default member for reflection and late-bound
    /// callers; C# does not turn it into an indexer.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("210D381E-32A9-11D4-AAA2-00902741F1FC")]
    [System.Reflection.DefaultMemberAttribute("Value")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute((short)(0x10C0))]
    public interface IQERangeInfoNode : CRQUERYENGINE.IQEBase
    {
        
        /// <summary>
        /// Both Append methods take the same node type as their argument, so nodes are combined by
        /// passing one QERangeInfoNode to another; AND and OR differ only by name and by DispId, 5
        /// versus 6.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(5)]
        void AppendANDedCriteria([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] CRQUERYENGINE.QERangeInfoNode pCriteria);
        
        /// <summary>
        /// Late-bound callers reach this method through DispId 6. Swapping the DispIds of the two
        /// Append methods would silently swap AND and OR for those callers.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(6)]
        void AppendORedCriteria([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] CRQUERYENGINE.QERangeInfoNode pCriteria);
    }
    /// <summary>
    /// A range value has only a string pair, ToString and FromString, and no collection or rowset
    /// members.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("7695C635-6A32-11D4-AAC4-00902741F1FC")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute((short)(0x10C0))]
    public interface IQERangeValue : CRQUERYENGINE.IQEBase
    {
        
        /// <summary>
        /// These DispIds, 5 and 6, match those of ToString and FromString on the properties
        /// collection. DispIds are scoped to each interface, so the match creates no link between
        /// the two.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(5)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        new string ToString();
        
        /// <summary>
        /// Takes a BSTR; as with the properties collection, the declaration does not promise that
        /// ToString output is accepted back.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(6)]
        void FromString([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string strVal);
    }
}
