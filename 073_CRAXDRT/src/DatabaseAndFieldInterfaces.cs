/*
 * Declares managed views of COM interfaces from the CRAXDRT type library. They cover database
 * logon and data sources, table and field collections, export options, and field and formula
 * definitions, and they contain no managed logic. Every member is an InternalCall stub, so each
 * call goes through COM interop to the object behind the interface. Strings are marshalled as
 * BSTRs and object parameters as VARIANTs. The collection interfaces expose their enumerator under
 * the standard DISPID_NEWENUM (-4), which lets foreach walk them.
 */
using System;
using System.Collections;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Security;
namespace CRAXDRT
{
    /// <summary>
    /// Without an InterfaceType attribute the runtime treats this interface as dual and binds calls
    /// to vtable slots in declaration order. Inserting, removing or reordering members here, or in
    /// any interface below, sends every later call to the wrong native method. The Guid must stay
    /// equal to the interface ID the COM object answers to.
    /// </summary>
    [TypeLibType(4304)]
    [ComImport]
    [Guid("AF376818-6120-4E28-96DD-63FD2DC27B7A")]
    public interface IDatabase
    {
        /// <summary>
        /// A C# caller may leave out the optional VARIANT parameters. The runtime then passes
        /// Type.Missing, which reaches COM as a missing-argument VARIANT rather than null, so the
        /// COM object applies its own default for that argument.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(228)]
        void LogOnServer([In, MarshalAs(UnmanagedType.BStr)] string pDllName, [In, MarshalAs(UnmanagedType.BStr)] string pServerName, [In, Optional, MarshalAs(UnmanagedType.Struct)] object pDatabaseName, [In, Optional, MarshalAs(UnmanagedType.Struct)] object pUserID, [In, Optional, MarshalAs(UnmanagedType.Struct)] object pPassword);

        /// <summary>
        /// Takes exactly the same five arguments as LogOnServer, so the values used at logon can be
        /// passed back unchanged.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(229)]
        void LogOffServer([In, MarshalAs(UnmanagedType.BStr)] string pDllName, [In, MarshalAs(UnmanagedType.BStr)] string pServerName, [In, Optional, MarshalAs(UnmanagedType.Struct)] object pDatabaseName, [In, Optional, MarshalAs(UnmanagedType.Struct)] object pUserID, [In, Optional, MarshalAs(UnmanagedType.Struct)] object pPassword);

        /// <summary>
        /// Shares DispId 234 with IDatabaseTable.SetDataSource. DispIds are scoped per interface,
        /// so the two do not collide, but this one takes an extra optional tableNumber.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(234)]
        void SetDataSource([In, MarshalAs(UnmanagedType.Struct)] object data, [In, Optional, MarshalAs(UnmanagedType.Struct)] object dataTag, [In, Optional, MarshalAs(UnmanagedType.Struct)] object tableNumber);

        /// <summary>
        /// PreserveSig is not set, so a failing HRESULT from the COM object is thrown as a
        /// COMException rather than returned.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(322)]
        void Verify();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(539)]
        void AddOLEDBSource([MarshalAs(UnmanagedType.BStr)] string pConnectionString, [MarshalAs(UnmanagedType.BStr)] string pTableName);

        /// <summary>
        /// Both arguments travel as VARIANTs, so a caller passes the runtime-callable wrappers of
        /// its COM objects directly.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(540)]
        void AddADOCommand([MarshalAs(UnmanagedType.Struct)] object pConnection, [MarshalAs(UnmanagedType.Struct)] object pCommand);

        /// <summary>
        /// Keeps LogOnServer's five parameters in the same positions and appends server type and
        /// connection string, so a call written for the shorter form maps onto this one unchanged.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(545)]
        void LogOnServerEx([In, MarshalAs(UnmanagedType.BStr)] string pDllName, [In, MarshalAs(UnmanagedType.BStr)] string pServerName, [In, Optional, MarshalAs(UnmanagedType.Struct)] object pDatabaseName, [In, Optional, MarshalAs(UnmanagedType.Struct)] object pUserID, [In, Optional, MarshalAs(UnmanagedType.Struct)] object pPassword, [In, Optional, MarshalAs(UnmanagedType.Struct)] object pServerType, [In, Optional, MarshalAs(UnmanagedType.Struct)] object pConnectionString);

        /// <summary>
        /// privateInfo has no typed shape here; whatever VARIANT the caller builds is handed to the
        /// COM object.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(725)]
        [TypeLibFunc(64)]
        void LogOnServerWithPrivateInfo([In, MarshalAs(UnmanagedType.BStr)] string pDllName, [In, MarshalAs(UnmanagedType.Struct)] object privateInfo);

        /// <summary>
        /// On a COM interface method a bool parameter marshals by default as VARIANT_BOOL, where
        /// true is -1 and false is 0.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(721)]
        [TypeLibFunc(64)]
        void ConvertDatabaseDriver([In, MarshalAs(UnmanagedType.BStr)] string pDllName, [In] bool blDoImmediateConvert);
    }
    [ComImport]
    [TypeLibType(4304)]
    [Guid("AF37681D-6120-4E28-96DD-63FD2DC27B7A")]
    public interface IDatabaseFieldDefinitions : IEnumerable
    {
        /// <summary>
        /// The custom marshaler wraps the IEnumVARIANT returned under DispId -4 in a managed
        /// IEnumerator. The new modifier makes this declaration replace IEnumerable.GetEnumerator,
        /// so foreach uses it. The marshaler type is named by a full assembly identity that must
        /// resolve at runtime.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new IEnumerator GetEnumerator();

        /// <summary>
        /// Looks a field up by name rather than by position and returns it through an interface
        /// pointer typed as DatabaseFieldDefinition.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(750)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DatabaseFieldDefinition GetItemByName([In, MarshalAs(UnmanagedType.BStr)] string Name);
    }
    [ComImport]
    [TypeLibType(4304)]
    [Guid("AF37681A-6120-4E28-96DD-63FD2DC27B7A")]
    public interface IDatabaseTable
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(233)]
        [TypeLibFunc(64)]
        void SetPrivateData([In] int dataTag, [In, MarshalAs(UnmanagedType.Struct)] object data);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(234)]
        void SetDataSource([In, MarshalAs(UnmanagedType.Struct)] object data, [In, Optional, MarshalAs(UnmanagedType.Struct)] object dataTag);

        /// <summary>
        /// The bool result marshals from VARIANT_BOOL. A failing call throws rather than returning
        /// false, so false means the COM object itself reported the result.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(318)]
        bool TestConnectivity();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(319)]
        [TypeLibFunc(64)]
        void SetLogOnInfo([In, MarshalAs(UnmanagedType.BStr)] string pServerName, [In, Optional, MarshalAs(UnmanagedType.Struct)] object pDatabaseName, [In, Optional, MarshalAs(UnmanagedType.Struct)] object pUserID, [In, Optional, MarshalAs(UnmanagedType.Struct)] object pPassword);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(320)]
        [TypeLibFunc(64)]
        void SetSessionInfo([In, MarshalAs(UnmanagedType.BStr)] string pSessionUserID, [In, MarshalAs(UnmanagedType.BStr)] string pSessionPassword);

        /// <summary>
        /// Both results come back through out parameters: pDifferences as an int and reserved as an
        /// optional VARIANT.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(651)]
        void CheckDifferences(out int pDifferences, [Optional, MarshalAs(UnmanagedType.Struct)] out object reserved);

        /// <summary>
        /// All three strings are required here, unlike IDatabaseTables.Add, where everything after
        /// the location is optional.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(654)]
        void SetTableLocation([In, MarshalAs(UnmanagedType.BStr)] string pLocation, [In, MarshalAs(UnmanagedType.BStr)] string pSubLocation, [In, MarshalAs(UnmanagedType.BStr)] string pConnectBufferSting);
    }
    [ComImport]
    [TypeLibType(4304)]
    [Guid("AF376819-6120-4E28-96DD-63FD2DC27B7A")]
    public interface IDatabaseTables : IEnumerable
    {
        /// <summary>
        /// Same enumerator pattern as IDatabaseFieldDefinitions: DISPID_NEWENUM plus the
        /// IEnumVARIANT-to-IEnumerator marshaler.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new IEnumerator GetEnumerator();

        /// <summary>
        /// Only pLocation is required. The nine optional VARIANTs are positional, so a caller that
        /// wants to set pUserID alone must either name it or pass Type.Missing for each earlier
        /// slot.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(230)]
        void Add([In, MarshalAs(UnmanagedType.BStr)] string pLocation, [In, Optional, MarshalAs(UnmanagedType.Struct)] object pSubLocation, [In, Optional, MarshalAs(UnmanagedType.Struct)] object pConnectInfo, [In, Optional, MarshalAs(UnmanagedType.Struct)] object tableType, [In, Optional, MarshalAs(UnmanagedType.Struct)] object pDllName, [In, Optional, MarshalAs(UnmanagedType.Struct)] object pServerName, [In, Optional, MarshalAs(UnmanagedType.Struct)] object pServerType, [In, Optional, MarshalAs(UnmanagedType.Struct)] object pDatabaseName, [In, Optional, MarshalAs(UnmanagedType.Struct)] object pUserID, [In, Optional, MarshalAs(UnmanagedType.Struct)] object pPassword);

        /// <summary>
        /// Removes a table by integer index, whereas IFieldDefinitions.Delete identifies its item
        /// by passing the field itself.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(377)]
        void Delete([In] int index);

        /// <summary>
        /// Repeats Add's ten parameters in the same order and appends paramValueInfos, so an Add
        /// call can be turned into a stored-procedure call by adding one argument.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(731)]
        void AddStoredProcedure([In, MarshalAs(UnmanagedType.BStr)] string pLocation, [In, Optional, MarshalAs(UnmanagedType.Struct)] object pSubLocation, [In, Optional, MarshalAs(UnmanagedType.Struct)] object pConnectInfo, [In, Optional, MarshalAs(UnmanagedType.Struct)] object tableType, [In, Optional, MarshalAs(UnmanagedType.Struct)] object pDllName, [In, Optional, MarshalAs(UnmanagedType.Struct)] object pServerName, [In, Optional, MarshalAs(UnmanagedType.Struct)] object pServerType, [In, Optional, MarshalAs(UnmanagedType.Struct)] object pDatabaseName, [In, Optional, MarshalAs(UnmanagedType.Struct)] object pUserID, [In, Optional, MarshalAs(UnmanagedType.Struct)] object pPassword, [In, Optional, MarshalAs(UnmanagedType.Struct)] object paramValueInfos);
    }
    [ComImport]
    [TypeLibType(4304)]
    [Guid("AF37682F-6120-4E28-96DD-63FD2DC27B7A")]
    public interface IExportOptions
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(286)]
        void Reset();

        /// <summary>
        /// Takes and returns nothing; any outcome the COM object produces stays inside that object,
        /// and only a failing HRESULT reaches the caller, as an exception.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(287)]
        void PromptForExportOptions();
    }
    [ComImport]
    [TypeLibType(4304)]
    [Guid("AF37680D-6120-4E28-96DD-63FD2DC27B7A")]
    public interface IFieldDefinition
    {
        [DispId(101)]
        CRFieldKind Kind
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(101)]
            get;
        }

        [ComAliasName("CRAXDRT.CRFieldValueType")]
        [DispId(162)]
        CRFieldValueType ValueType
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(162)]
            [return: ComAliasName("CRAXDRT.CRFieldValueType")]
            get;
        }

        /// <summary>
        /// Declared as a 16-bit short, so the size it reports is limited to the range -32768 to
        /// 32767.
        /// </summary>
        [DispId(163)]
        short NumberOfBytes
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(163)]
            get;
        }

        [DispId(-800)]
        string Name
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(-800)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }

        /// <summary>
        /// Value, PreviousValue and NextValue all arrive as VARIANTs boxed into object. A caller
        /// must unbox them to a CLR type that matches the field's ValueType, or the cast will fail.
        /// </summary>
        [DispId(121)]
        object Value
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(121)]
            [return: MarshalAs(UnmanagedType.Struct)]
            get;
        }

        /// <summary>
        /// Returned through an interface pointer wrapped as Report.
        /// </summary>
        [DispId(100)]
        Report Parent
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(100)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        [DispId(290)]
        object PreviousValue
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(290)]
            [return: MarshalAs(UnmanagedType.Struct)]
            get;
        }

        [DispId(291)]
        object NextValue
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(291)]
            [return: MarshalAs(UnmanagedType.Struct)]
            get;
        }
    }
    [ComImport]
    [Guid("AF376851-6120-4E28-96DD-63FD2DC27B7A")]
    [TypeLibType(4288)]
    public interface IFieldDefinitions : IEnumerable
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new IEnumerator GetEnumerator();

        /// <summary>
        /// Add and Delete take the field as a VARIANT rather than an index, so removal needs the
        /// field object itself.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(230)]
        void Add([In, MarshalAs(UnmanagedType.Struct)] object Field);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(377)]
        void Delete([In, MarshalAs(UnmanagedType.Struct)] object Field);
    }
    [ComImport]
    [Guid("AF37680A-6120-4E28-96DD-63FD2DC27B7A")]
    [TypeLibType(4304)]
    public interface IFieldElement
    {
        /// <summary>
        /// Has the same signature and DispId 503 as IFieldObject.SetLineSpacing; the two interfaces
        /// expose one shared call shape.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(503)]
        void SetLineSpacing([In] double LineSpacing, [In] CRLineSpacingType LineSpacingType);
    }
    [ComImport]
    [TypeLibType(4304)]
    [Guid("AF37680B-6120-4E28-96DD-63FD2DC27B7A")]
    public interface IFieldElements : IEnumerable
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new IEnumerator GetEnumerator();

        /// <summary>
        /// position comes before the field, unlike IFieldDefinitions.Add, which takes only the
        /// field.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(230)]
        void Add([In] int position, [In, MarshalAs(UnmanagedType.Struct)] object Field);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(377)]
        void Delete([In] int index);
    }
    [TypeLibType(4304)]
    [Guid("AF376809-6120-4E28-96DD-63FD2DC27B7A")]
    [ComImport]
    public interface IFieldObject
    {
        /// <summary>
        /// The source is passed as a single BSTR; nothing is returned, so failure surfaces only as
        /// an exception.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(474)]
        void SetUnboundFieldSource([In, MarshalAs(UnmanagedType.BStr)] string pUnboundFieldSource);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(503)]
        void SetLineSpacing([In] double LineSpacing, [In] CRLineSpacingType LineSpacingType);
    }
    [ComImport]
    [TypeLibType(4304)]
    [Guid("AF37680F-6120-4E28-96DD-63FD2DC27B7A")]
    public interface IFormulaFieldDefinition
    {
        /// <summary>
        /// Returns two results through out parameters: a bool flag and a BSTR error string, which
        /// marshal back as a CLR bool and string.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(352)]
        void Check(out bool pBool, [MarshalAs(UnmanagedType.BStr)] out string ppErrorString);
    }
}
