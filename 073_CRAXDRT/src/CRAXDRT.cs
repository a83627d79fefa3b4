/*
 * Wraps COM classes so .NET code can create and call the database, table, field and export objects
 * of CRAXDRT. Each class carries ComImport and a Guid, so using new on it asks COM to create the
 * object with that class ID. Each member is extern with InternalCall, so the runtime forwards
 * every call to the COM object instead of running managed code. Strings cross as BSTRs and object
 * parameters as VARIANTs; a parameter marked Optional can be left unset by passing
 * System.Type.Missing. The collection classes return DispId -4 enumerators that a custom marshaler
 * turns into IEnumerator, and none of the classes declares a field, so all state lives in the COM
 * objects.
 */
namespace CRAXDRT
{
    /// <summary>
    /// Wrapper for the database object. ClassInterfaceType.None means no class interface is
    /// generated, so callers reach the object only through IDatabase or Database. Late-bound
    /// IDispatch callers use the DispIds below, so they must match the COM object's own IDs or
    /// calls land on the wrong member.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.Guid("AF3768E1-6120-4E28-96DD-63FD2DC27B7A")]
    [System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class DatabaseClass : IDatabase, Database
    {
        /// <summary>
        /// Logs on through the named DLL and server, both required BSTRs. Database name, user ID
        /// and password travel as VARIANTs and can be left out with System.Type.Missing, which COM
        /// sees as a missing argument rather than as an empty string.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(228)]
        public virtual extern void LogOnServer(
[System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] [System.Runtime.InteropServices.In()] string pDllName, 
[System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] [System.Runtime.InteropServices.In()] string pServerName, 
[System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.In()] object pDatabaseName, 
[System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.In()] object pUserID, 
[System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.In()] object pPassword);
                        /// <summary>
                        /// Takes the same parameters, with the same marshaling, as LogOnServer.
                        /// Argument order and types are fixed by the COM interface, so reordering
                        /// them here would send values into the wrong slots.
                        /// </summary>
                        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(229)]
        public virtual extern void LogOffServer(
[System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] [System.Runtime.InteropServices.In()] string pDllName, 
[System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] [System.Runtime.InteropServices.In()] string pServerName, 
[System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.In()] object pDatabaseName, 
[System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.In()] object pUserID, 
[System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.In()] object pPassword);
                        /// <summary>
                        /// Hands a data object to the database as a VARIANT; dataTag and
                        /// tableNumber are optional. DatabaseTableClass.SetDataSource reuses DispId
                        /// 234 with one fewer parameter, which works because dispatch IDs are
                        /// scoped to the interface that declares them.
                        /// </summary>
                        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(234)]
        public virtual extern void SetDataSource(
[System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.In()] object data, 
[System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.In()] object dataTag, 
[System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.In()] object tableNumber);
                        /// <summary>
                        /// Takes no arguments and returns nothing. A failing HRESULT from the COM
                        /// object surfaces in .NET as an exception, usually COMException, so
                        /// callers detect problems by catching rather than by checking a return
                        /// value.
                        /// </summary>
                        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(322)]
        public virtual extern void Verify();
                        /// <summary>
                        /// Both strings are passed as BSTRs. They have no In attribute, but
                        /// by-value parameters still flow only from caller to callee, and a null
                        /// string reaches COM as a null BSTR.
                        /// </summary>
                        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(539)]
        public virtual extern void AddOLEDBSource(
[System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string pConnectionString, 
[System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string pTableName);
                        /// <summary>
                        /// Connection and command are typed as object and marshaled as VARIANTs, so
                        /// the compiler does no type check. A wrong kind of object is caught only
                        /// by the COM side at call time, as an exception.
                        /// </summary>
                        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(540)]
        public virtual extern void AddADOCommand(
[System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object pConnection, 
[System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object pCommand);
                        /// <summary>
                        /// Takes the same five leading parameters as LogOnServer plus an optional
                        /// server type and connection string. Only the first two are required, so a
                        /// caller can supply just the connection string by passing
                        /// System.Type.Missing for database name, user ID, password and server
                        /// type.
                        /// </summary>
                        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(545)]
        public virtual extern void LogOnServerEx(
[System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] [System.Runtime.InteropServices.In()] string pDllName, 
[System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] [System.Runtime.InteropServices.In()] string pServerName, 
[System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.In()] object pDatabaseName, 
[System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.In()] object pUserID, 
[System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.In()] object pPassword, 
[System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.In()] object pServerType, 
[System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.In()] object pConnectionString);
                        /// <summary>
                        /// FHidden only hides this method from type-library browsers; the method is
                        /// still callable. privateInfo is an arbitrary VARIANT whose shape is set
                        /// by the COM side, not by this declaration.
                        /// </summary>
                        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(725)]
        [System.Runtime.InteropServices.TypeLibFunc(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        public virtual extern void LogOnServerWithPrivateInfo(
[System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] [System.Runtime.InteropServices.In()] string pDllName, 
[System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.In()] object privateInfo);
                        /// <summary>
                        /// blDoImmediateConvert has no MarshalAs, so the interop default for COM
                        /// method parameters applies, which is VARIANT_BOOL. Both arguments are
                        /// required, unlike the optional VARIANTs elsewhere in this class.
                        /// </summary>
                        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFunc(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        [System.Runtime.InteropServices.DispId(721)]
        public virtual extern void ConvertDatabaseDriver(
[System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] [System.Runtime.InteropServices.In()] string pDllName, 
[System.Runtime.InteropServices.In()] bool blDoImmediateConvert);
            }
    
    
    /// <summary>
    /// Wrapper for a database field definition. Its members implement IFieldDefinition explicitly,
    /// so they are reachable only through a reference typed as IFieldDefinition, which means a cast
    /// from DatabaseFieldDefinitionClass. All of them are read-only getters forwarded to the COM
    /// object.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.Guid("AF3768D9-6120-4E28-96DD-63FD2DC27B7A")]
    [System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class DatabaseFieldDefinitionClass : IDatabaseFieldDefinition, DatabaseFieldDefinition, IFieldDefinition
    {
        /// <summary>
        /// Returns the field kind as a CRFieldKind enum value, converted from the enum's underlying
        /// integer returned by COM.
        /// </summary>
        extern CRFieldKind IFieldDefinition.Kind {[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]get; }
        
        /// <summary>
        /// ComAliasName only records the type-library alias for tools; it does not change how the
        /// enum value is marshaled.
        /// </summary>
        [System.Runtime.InteropServices.ComAliasName("CRAXDRT.CRFieldValueType")]
        extern CRFieldValueType IFieldDefinition.ValueType {[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)][return: System.Runtime.InteropServices.ComAliasName("CRAXDRT.CRFieldValueType")] get; }
        
        /// <summary>
        /// The byte count comes back as a 16-bit short, so it cannot exceed 32767.
        /// </summary>
        extern short IFieldDefinition.NumberOfBytes {[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]get; }
        
        /// <summary>
        /// The name is returned as a BSTR, which the runtime converts to a string and then frees.
        /// </summary>
        extern string IFieldDefinition.Name {[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)][return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] get; }
        
        /// <summary>
        /// The current value arrives as a VARIANT converted to object, so its runtime type follows
        /// the VARIANT type. For example, VT_I4 arrives as int and VT_EMPTY as null.
        /// </summary>
        extern object IFieldDefinition.Value {[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)][return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] get; }
        
        /// <summary>
        /// Returned as an interface pointer and wrapped as Report, letting code step from a field
        /// to the report given as its parent.
        /// </summary>
        extern Report IFieldDefinition.Parent {[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)][return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] get; }
        
        /// <summary>
        /// Uses the same VARIANT-to-object conversion as Value. No managed code checks or caches
        /// the result, so each read is a fresh call to the COM object.
        /// </summary>
        extern object IFieldDefinition.PreviousValue {

            
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
            get;
        }
        
        /// <summary>
        /// Counterpart of PreviousValue with identical marshaling. Like every getter in this class
        /// it has no setter, so the value cannot be assigned from .NET.
        /// </summary>
        extern object IFieldDefinition.NextValue {

            
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
            get;
        }
    }
    
    
    /// <summary>
    /// Collection of database field definitions. It also implements System.Collections.IEnumerable,
    /// which is what lets a C# foreach run over it.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.Guid("AF3768E4-6120-4E28-96DD-63FD2DC27B7A")]
    public class DatabaseFieldDefinitionsClass : IDatabaseFieldDefinitions, DatabaseFieldDefinitions, System.Collections.IEnumerable
    {
        /// <summary>
        /// DispId -4 is the standard COM ID for a _NewEnum enumerator. The custom marshaler named
        /// in the string turns the returned IEnumVARIANT into an IEnumerator. That marshaler is
        /// loaded by its assembly-qualified name at call time, so the string must stay exact.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(-4)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler,"+
            " CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f"+
            "11d50a3a")]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
                        /// <summary>
                        /// Looks up an item by its name string and returns it wrapped as
                        /// DatabaseFieldDefinition. The COM object decides how an unknown name is
                        /// reported, and any failing HRESULT becomes an exception here.
                        /// </summary>
                        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(750)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern DatabaseFieldDefinition GetItemByName([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] [System.Runtime.InteropServices.In()] string Name);
            }
    
    
    /// <summary>
    /// Wrapper for one database table. No class interface is generated, so it is reached only
    /// through IDatabaseTable or DatabaseTable.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.Guid("AF3768E3-6120-4E28-96DD-63FD2DC27B7A")]
    [System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class DatabaseTableClass : IDatabaseTable, DatabaseTable
    {
        /// <summary>
        /// dataTag is a plain 32-bit int while data is a VARIANT, and both are required. FHidden
        /// keeps the method out of browsers, but it remains callable.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(233)]
        [System.Runtime.InteropServices.TypeLibFunc(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        public virtual extern void SetPrivateData([System.Runtime.InteropServices.In()] int dataTag, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.In()] object data);
                        /// <summary>
                        /// Shares DispId 234 and its first two parameters with
                        /// DatabaseClass.SetDataSource but has no tableNumber. The two must stay
                        /// separate because each belongs to a different interface.
                        /// </summary>
                        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(234)]
        public virtual extern void SetDataSource(
[System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.In()] object data, 
[System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.In()] object dataTag);
                        /// <summary>
                        /// The result comes back from COM and is converted to a .NET bool. A
                        /// failing HRESULT is thrown as an exception rather than returned as false,
                        /// so callers must handle both outcomes.
                        /// </summary>
                        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(318)]
        public virtual extern bool TestConnectivity();
                        /// <summary>
                        /// Sets logon details for this table. The server name is a required BSTR,
                        /// and database name, user ID and password are optional VARIANTs, matching
                        /// the last four parameters of DatabaseClass.LogOnServer.
                        /// </summary>
                        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(319)]
        [System.Runtime.InteropServices.TypeLibFunc(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        public virtual extern void SetLogOnInfo(
[System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] [System.Runtime.InteropServices.In()] string pServerName, 
[System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.In()] object pDatabaseName, 
[System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.In()] object pUserID, 
[System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.In()] object pPassword);
                        /// <summary>
                        /// Both session values are required BSTRs; unlike SetLogOnInfo, this method
                        /// has no optional parameters.
                        /// </summary>
                        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFunc(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        [System.Runtime.InteropServices.DispId(320)]
        public virtual extern void SetSessionInfo(
[System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] [System.Runtime.InteropServices.In()] string pSessionUserID, 
[System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] [System.Runtime.InteropServices.In()] string pSessionPassword);
                        /// <summary>
                        /// Results come back through out parameters rather than a return value.
                        /// pDifferences is an int written by the COM side, and reserved is an
                        /// optional out VARIANT that the COM object fills.
                        /// </summary>
                        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(651)]
        public virtual extern void CheckDifferences(
out int pDifferences, 
[System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] out object reserved);
                        /// <summary>
                        /// All three strings are required and are passed in the order location,
                        /// sub-location, then pConnectBufferSting. Unlike DatabaseTablesClass.Add,
                        /// none of them is optional.
                        /// </summary>
                        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(654)]
        public virtual extern void SetTableLocation(
[System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] [System.Runtime.InteropServices.In()] string pLocation, 
[System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] [System.Runtime.InteropServices.In()] string pSubLocation, 
[System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] [System.Runtime.InteropServices.In()] string pConnectBufferSting);
            }
    
    
    /// <summary>
    /// Collection of tables. It can be enumerated with foreach through GetEnumerator and changed
    /// through Add, Delete and AddStoredProcedure.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.Guid("AF3768E2-6120-4E28-96DD-63FD2DC27B7A")]
    public class DatabaseTablesClass : IDatabaseTables, DatabaseTables, System.Collections.IEnumerable
    {
        /// <summary>
        /// Uses the same _NewEnum pattern and custom marshaler as
        /// DatabaseFieldDefinitionsClass.GetEnumerator. Each item arrives as object, so callers
        /// cast it to the interface they expect.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(-4)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler,"+
            " CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f"+
            "11d50a3a")]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
                        /// <summary>
                        /// Only pLocation is required. The nine optional VARIANTs are positional,
                        /// so to set only pUserID a caller passes System.Type.Missing for the seven
                        /// slots before it (pSubLocation through pDatabaseName) and may stop after
                        /// it.
                        /// </summary>
                        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(230)]
        public virtual extern void Add(
[System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] [System.Runtime.InteropServices.In()] string pLocation, 
[System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.In()] object pSubLocation, 
[System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.In()] object pConnectInfo, 
[System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.In()] object tableType, 
[System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.In()] object pDllName, 
[System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.In()] object pServerName, 
[System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.In()] object pServerType, 
[System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.In()] object pDatabaseName, 
[System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.In()] object pUserID, 
[System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.In()] object pPassword);
                        /// <summary>
                        /// Removes a table by int position; the COM object decides which range of
                        /// positions is valid. FieldDefinitionsClass.Delete also uses DispId 377,
                        /// but on its own interface and with an object argument.
                        /// </summary>
                        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(377)]
        public virtual extern void Delete([System.Runtime.InteropServices.In()] int index);
                        /// <summary>
                        /// Takes the same ten parameters as Add plus a trailing optional
                        /// paramValueInfos VARIANT, so an Add call carries over by adding one
                        /// argument. It has its own DispId, 731, rather than Add's 230.
                        /// </summary>
                        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(731)]
        public virtual extern void AddStoredProcedure(
[System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] [System.Runtime.InteropServices.In()] string pLocation, 
[System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.In()] object pSubLocation, 
[System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.In()] object pConnectInfo, 
[System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.In()] object tableType, 
[System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.In()] object pDllName, 
[System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.In()] object pServerName, 
[System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.In()] object pServerType, 
[System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.In()] object pDatabaseName, 
[System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.In()] object pUserID, 
[System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.In()] object pPassword, 
[System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.In()] object paramValueInfos);
            }
    
    
    /// <summary>
    /// Wrapper for export options; both methods it declares take no arguments and return nothing.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.Guid("AF3768F7-6120-4E28-96DD-63FD2DC27B7A")]
    public class ExportOptionsClass : IExportOptions, ExportOptions
    {
        /// <summary>
        /// The class holds no fields, so nothing managed is reset; the call only reaches the COM
        /// object, and a failing HRESULT is raised as an exception.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(286)]
        public virtual extern void Reset();
                        /// <summary>
                        /// Like Reset, it is a plain forwarded call. Because the wrapper keeps no
                        /// state, any option changed during the call can only be read back through
                        /// the COM object.
                        /// </summary>
                        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(287)]
        public virtual extern void PromptForExportOptions();
            }
    
    
    /// <summary>
    /// Collection of field definitions. Unlike DatabaseFieldDefinitionsClass, it also declares Add
    /// and Delete, both taking the field itself as a VARIANT.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.Guid("AF376901-6120-4E28-96DD-63FD2DC27B7A")]
    [System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class FieldDefinitionsClass : IFieldDefinitions, FieldDefinitions, System.Collections.IEnumerable
    {
        /// <summary>
        /// Standard _NewEnum member marshaled to IEnumerator. It backs the IEnumerable that the
        /// class lists among its interfaces.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(-4)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler,"+
            " CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f"+
            "11d50a3a")]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
                        /// <summary>
                        /// Field is passed as a VARIANT, so any object is accepted at compile time
                        /// and only the COM side decides whether it is a usable field.
                        /// </summary>
                        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(230)]
        public virtual extern void Add(
[System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.In()] object Field);
                        /// <summary>
                        /// Deletes by field object, not by index as DatabaseTablesClass.Delete and
                        /// FieldElementsClass.Delete do, although all three use DispId 377 on their
                        /// own interfaces.
                        /// </summary>
                        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(377)]
        public virtual extern void Delete(
[System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.In()] object Field);
            }
    
    
    /// <summary>
    /// Wrapper for a field element; it declares one method, SetLineSpacing.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.Guid("AF37690F-6120-4E28-96DD-63FD2DC27B7A")]
    public class FieldElementClass : IFieldElement, FieldElement
    {
        /// <summary>
        /// Passes a double amount together with a CRLineSpacingType enum. Both are required and
        /// flow only from caller to callee.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(503)]
        public virtual extern void SetLineSpacing(
[System.Runtime.InteropServices.In()] double LineSpacing, 
[System.Runtime.InteropServices.In()] CRLineSpacingType LineSpacingType);
            }
    
    
    /// <summary>
    /// Collection of field elements that can be enumerated and changed by position.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.Guid("AF37690E-6120-4E28-96DD-63FD2DC27B7A")]
    public class FieldElementsClass : IFieldElements, FieldElements, System.Collections.IEnumerable
    {
        /// <summary>
        /// Same _NewEnum enumerator and custom marshaler as the other collections in this
        /// namespace.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(-4)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler,"+
            " CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f"+
            "11d50a3a")]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
                        /// <summary>
                        /// Unlike FieldDefinitionsClass.Add, this method takes an int position
                        /// before the field VARIANT, so the caller chooses where the element goes.
                        /// </summary>
                        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(230)]
        public virtual extern void Add(
[System.Runtime.InteropServices.In()] int position, 
[System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.In()] object Field);
                        /// <summary>
                        /// Removes by int index, the same shape as DatabaseTablesClass.Delete. The
                        /// COM object enforces which indexes are valid, and a failing HRESULT for
                        /// any reason surfaces as an exception.
                        /// </summary>
                        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(377)]
        public virtual extern void Delete([System.Runtime.InteropServices.In()] int index);
            }
}
