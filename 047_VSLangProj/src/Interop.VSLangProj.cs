/*
 * Gives managed code a typed view of a COM object's project settings, so it can read and change
 * them through the runtime's COM wrapper. No member has a body. Each accessor is marked
 * InternalCall, so every call is forwarded to the native object. Strings travel as BSTRs, and the
 * object-valued members come back as IUnknown, IDispatch or interface pointers, or as a VARIANT. A
 * property's getter and setter share one DispId, which late-bound callers use to reach it, while
 * early-bound callers reach it by its place in the declared member order.
 */
namespace VSLangProj
{
    
    
    /// <summary>
    /// ComImport with the GUID binds this interface to an existing COM object instead of a managed
    /// implementation, and casting a wrapped object to it asks that object for this GUID through
    /// QueryInterface. There is no InterfaceTypeAttribute, so the runtime treats the interface as
    /// dual. The declared order of members, and of get before set within each property, therefore
    /// fixes the native slot each call uses. Reordering, inserting or removing a member shifts
    /// every later slot and sends calls to the wrong native method.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4160)))]
    [System.Runtime.InteropServices.GuidAttribute("3CDAA65E-1E9D-11D3-B202-00C04F79CACB")]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public interface ProjectProperties
    {
        
        /// <summary>
        /// Read-only string returned as a BSTR. Its DispId is the only negative one in the
        /// interface, so it cannot clash with the 100xx numbers the other members use. Its getter
        /// carries the TypeLibFunc value 64, which appears here only on this getter and on those of
        /// __project and AbsoluteProjectDirectory.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-2147418112)]
        string __id
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(-2147418112)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
        }
        
        /// <summary>
        /// Comes back as a raw IUnknown pointer wrapped in a plain object, with no typed view. A
        /// caller must cast it to the COM interface it needs, and that cast performs a
        /// QueryInterface on the underlying object.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(10035)]
        object __project
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
            [System.Runtime.InteropServices.DispIdAttribute(10035)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IUnknown)]
            get;
        }
        
        /// <summary>
        /// Read-write string. The getter turns the returned BSTR into a managed string. The
        /// setter's In marks the value as travelling only to the native side, so nothing the native
        /// object does to it flows back. Both accessors carry DispId 10015, the same pairing every
        /// read-write property below follows.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(10015)]
        string StartupObject
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(10015)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            // The setter is declared after the getter, and that order decides which of the
            // property's two native slots each accessor calls; swapping them would call the wrong
            // one.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(10015)]
            [param: System.Runtime.InteropServices.InAttribute()]
            [param: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// Enum-typed, so neither accessor has a MarshalAs and the runtime's default enum
        /// marshalling applies in both directions instead of a BSTR conversion.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(10016)]
        prjOutputType OutputType
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(10016)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(10016)]
            [param: System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// Read-write BSTR string whose DispId 10042 differs from DefaultNamespace's 10068 at the
        /// end of the interface, so late-bound callers reach the two as separate members.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(10042)]
        string RootNamespace
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(10042)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(10042)]
            [param: System.Runtime.InteropServices.InAttribute()]
            [param: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// Read-write BSTR string using DispId 10013. The read-only OutputFileName further down is
        /// a separate member with its own DispId, and nothing here connects the two values.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(10013)]
        string AssemblyName
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(10013)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(10013)]
            [param: System.Runtime.InteropServices.InAttribute()]
            [param: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// Read-write BSTR string. This and the next three properties are declared in a row but
        /// carry DispIds 10044, 10045, 10043 and 10046. Dispatch numbers do not follow declaration
        /// order, and only the declared order decides native slots.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(10044)]
        string AssemblyOriginatorKeyFile
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(10044)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(10044)]
            [param: System.Runtime.InteropServices.InAttribute()]
            [param: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// Read-write BSTR string using DispId 10045; both accessors must keep that same number for
        /// late-bound get and set to reach one property.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(10045)]
        string AssemblyKeyContainerName
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(10045)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(10045)]
            [param: System.Runtime.InteropServices.InAttribute()]
            [param: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// Enum-typed read-write property with default enum marshalling; its DispId 10043 is lower
        /// than those of its neighbours even though it is declared after them.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(10043)]
        prjOriginatorKeyMode AssemblyOriginatorKeyMode
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(10043)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(10043)]
            [param: System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// A bool with no MarshalAs, so COM interop's default boolean marshalling applies to both
        /// the returned and the assigned value.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(10046)]
        bool DelaySign
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(10046)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(10046)]
            [param: System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// Getter only. No set accessor is declared, so assigning this property through the
        /// interface does not compile. Adding a setter would insert a new slot and shift every
        /// member after it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(10012)]
        string WebServer
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(10012)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
        }
        
        /// <summary>
        /// Read-only BSTR string under DispId 10017; like WebServer it has only a getter.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(10017)]
        string WebServerVersion
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(10017)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
        }
        
        /// <summary>
        /// Read-only BSTR string under DispId 10018, the third of the consecutive getter-only
        /// string properties.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(10018)]
        string ServerExtensionsVersion
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(10018)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
        }
        
        /// <summary>
        /// Read-write bool under DispId 10019, marshalled with the default boolean conversion like
        /// DelaySign.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(10019)]
        bool LinkRepair
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(10019)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(10019)]
            [param: System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// Read-only BSTR string; no setter is declared, so the interface offers no way to change
        /// it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(10020)]
        string OfflineURL
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(10020)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
        }
        
        /// <summary>
        /// Settable string, while ActiveFileSharePath below has only a getter. They use separate
        /// DispIds, 10047 and 10048, so this setter writes through its own member, and nothing in
        /// this interface assigns the other.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(10047)]
        string FileSharePath
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(10047)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(10047)]
            [param: System.Runtime.InteropServices.InAttribute()]
            [param: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// Getter-only BSTR string under DispId 10048; read it rather than assign it, since only
        /// FileSharePath has a setter.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(10048)]
        string ActiveFileSharePath
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(10048)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
        }
        
        /// <summary>
        /// Read-write enum property. ActiveWebAccessMethod, the next member, shares its type but
        /// has only a getter and its own DispId 10050.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(10049)]
        prjWebAccessMethod WebAccessMethod
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(10049)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(10049)]
            [param: System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// Read-only enum. Apart from ProjectType, it is the only enum-typed property without a
        /// setter.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(10050)]
        prjWebAccessMethod ActiveWebAccessMethod
        {
            // Carries the TypeLibFunc value 1088, as do the getters of
            // ActiveConfigurationSettings, the Extender indexer, ExtenderNames and ExtenderCATID,
            // and no other accessor here.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1088)))]
            [System.Runtime.InteropServices.DispIdAttribute(10050)]
            get;
        }
        
        /// <summary>
        /// Read-write enum property under DispId 10021 with default enum marshalling in both
        /// directions.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(10021)]
        prjScriptLanguage DefaultClientScript
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(10021)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(10021)]
            [param: System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// Read-write enum property under DispId 10022, next in the run of consecutive numbers
        /// 10021 to 10023.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(10022)]
        prjTargetSchema DefaultTargetSchema
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(10022)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(10022)]
            [param: System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// Read-write enum property under DispId 10023, the last of that consecutive run.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(10023)]
        prjHTMLPageLayout DefaultHTMLPageLayout
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(10023)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(10023)]
            [param: System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// The only settable one of the four file and location strings that start here. FullPath,
        /// LocalPath and URL, which follow, declare only getters.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(10026)]
        string FileName
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(10026)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(10026)]
            [param: System.Runtime.InteropServices.InAttribute()]
            [param: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// Read-only BSTR string under DispId 10027; unlike FileName it has no setter.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(10027)]
        string FullPath
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(10027)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
        }
        
        /// <summary>
        /// Read-only BSTR string under DispId 10028, declared between FullPath and URL.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(10028)]
        string LocalPath
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(10028)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
        }
        
        /// <summary>
        /// Read-only BSTR string under DispId 10029, the last of the three getter-only location
        /// strings.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(10029)]
        string URL
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(10029)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
        }
        
        /// <summary>
        /// Comes back as a COM interface pointer, per MarshalAs Interface, which the runtime wraps
        /// and returns already typed as ProjectConfigurationProperties. Callers use it without a
        /// further cast.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(10033)]
        ProjectConfigurationProperties ActiveConfigurationSettings
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(10033)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1088)))]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// IndexerName emits this C# indexer as a property named Extender with accessor
        /// get_Extender, so languages that see member names see Extender, not Item. For example,
        /// props["X"] calls get_Extender with "X" marshalled in as a BSTR, and the result comes
        /// back as an IDispatch pointer wrapped in an object.
        /// </summary>
        [System.Runtime.CompilerServices.IndexerName("Extender")]
        [System.Runtime.InteropServices.DispIdAttribute(10030)]
        object this[[System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string ExtenderName]
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(10030)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1088)))]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
            get;
        }
        
        /// <summary>
        /// MarshalAs Struct on an object return means the value arrives as a VARIANT. Its managed
        /// type depends on what the VARIANT holds at run time, so callers must check that type
        /// before casting.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(10031)]
        object ExtenderNames
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1088)))]
            [System.Runtime.InteropServices.DispIdAttribute(10031)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
            get;
        }
        
        /// <summary>
        /// Read-only BSTR string under DispId 10032, the last of the three consecutive Extender
        /// members, 10030 to 10032.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(10032)]
        string ExtenderCATID
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1088)))]
            [System.Runtime.InteropServices.DispIdAttribute(10032)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
        }
        
        /// <summary>
        /// Read-write BSTR string under DispId 10011; the setter's In means the string is passed to
        /// the native object only.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(10011)]
        string ApplicationIcon
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(10011)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(10011)]
            [param: System.Runtime.InteropServices.InAttribute()]
            [param: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// Read-write enum property under DispId 10051 with default enum marshalling.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(10051)]
        prjOptionStrict OptionStrict
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(10051)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(10051)]
            [param: System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// Read-write BSTR string under DispId 10056. Any structure inside the string is up to the
        /// native object, since this interface passes it through as one value.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(10056)]
        string ReferencePath
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(10056)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(10056)]
            [param: System.Runtime.InteropServices.InAttribute()]
            [param: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// Read-only BSTR string under DispId 10009. It is a separate member from the settable
        /// AssemblyName, and nothing here ties the two values together.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(10009)]
        string OutputFileName
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(10009)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
        }
        
        /// <summary>
        /// Read-only BSTR string whose getter carries the TypeLibFunc value 64, the same value as
        /// the __id and __project getters.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(10034)]
        string AbsoluteProjectDirectory
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(10034)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
        }
        
        /// <summary>
        /// Read-write enum property under DispId 10059, next to OptionCompare's 10060.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(10059)]
        prjOptionExplicit OptionExplicit
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(10059)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(10059)]
            [param: System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// Read-write enum property under DispId 10060 with default enum marshalling.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(10060)]
        prjCompare OptionCompare
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(10060)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(10060)]
            [param: System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// Getter-only enum. No setter exists, so the interface gives no way to change this value.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(10067)]
        prjProjectType ProjectType
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(10067)]
            get;
        }
        
        /// <summary>
        /// Declared last, so it holds the final native slot. Any member declared after it takes the
        /// next slot, which the native table must also have at that position.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(10068)]
        string DefaultNamespace
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(10068)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(10068)]
            [param: System.Runtime.InteropServices.InAttribute()]
            [param: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
    }
}
