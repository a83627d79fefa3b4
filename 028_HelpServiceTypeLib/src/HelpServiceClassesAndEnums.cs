/*
 * Declares managed views of COM classes, enums and structs from a help-service type library. Each
 * ComImport class carries a coclass CLSID in its Guid, so constructing one asks COM to create that
 * object, and every extern method has no managed body: the runtime forwards the call to the
 * matching member of an interface the class implements. Strings cross as BSTRs, optional arguments
 * as VARIANTs held in object, and interface results come back as runtime-callable wrappers. The
 * enums and sequential structs hold no logic; their numeric values and field order must match what
 * the COM server and the OLE Automation type-description layouts expect.
 */
namespace HelpServiceTypeLib {
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// Constructing this class makes the runtime create the COM object whose CLSID is the Guid
    /// below, which FCanCreate marks as allowed. ClassInterfaceType.None means no class interface
    /// is generated, so callers reach these members through IPCHService or PCHService.
    /// </summary>
    [ComImport()]
    [Guid("833E4010-AFF7-4AC3-AAC2-9F24C1457BCE")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    public class PCHServiceClass : IPCHService, PCHService {
        
        /// <summary>
        /// The DispId must equal the dispatch ID the server publishes; otherwise late-bound callers
        /// going through IDispatch reach a different member or fail. The URL is marshaled as a
        /// BSTR.
        /// </summary>
        [DispId(134217744)]
        public virtual extern bool IsTrusted([In()] [MarshalAs(UnmanagedType.BStr)] string bstrURL);
        
        
        /// <summary>
        /// pVal is an out parameter, so the COM side fills it and no incoming value is read; the
        /// result arrives wrapped as a runtime-callable wrapper for IPCHUtility.
        /// </summary>
        [DispId(134217760)]
        public virtual extern void Utility([In()] [MarshalAs(UnmanagedType.BStr)] string bstrSKU, [In()] int lLCID, [MarshalAs(UnmanagedType.Interface)] out IPCHUtility pVal);
        
        
        [DispId(134217761)]
        public virtual extern void RemoteHelpContents([In()] [MarshalAs(UnmanagedType.BStr)] string bstrSKU, [In()] int lLCID, [MarshalAs(UnmanagedType.Interface)] out IPCHRemoteHelpContents pVal);
        
        
        /// <summary>
        /// pObj is marshaled as a bare IUnknown, so any COM-visible object can be registered under
        /// bstrID without naming its interface here.
        /// </summary>
        [DispId(134217768)]
        public virtual extern void RegisterHost([In()] [MarshalAs(UnmanagedType.BStr)] string bstrID, [In()] [MarshalAs(UnmanagedType.IUnknown)] object pObj);
        
        
        /// <summary>
        /// rclsid is passed by ref because the native signature takes a pointer to a GUID. ppObj
        /// returns as IUnknown, so the caller must cast it to the interface it needs.
        /// </summary>
        [DispId(134217769)]
        public virtual extern void CreateScriptWrapper([In()] ref System.Guid rclsid, [In()] [MarshalAs(UnmanagedType.BStr)] string bstrCode, [In()] [MarshalAs(UnmanagedType.BStr)] string bstrURL, [MarshalAs(UnmanagedType.IUnknown)] out object ppObj);
        
        
        [DispId(134217776)]
        public virtual extern void TriggerScheduledDataCollection([In()] bool fStart);
        
        
        [DispId(134217777)]
        public virtual extern void PrepareForShutdown();
        
        
        [DispId(134217778)]
        public virtual extern void ForceSystemRestore();
        
        
        [DispId(134217779)]
        public virtual extern void UpgradeDetected();
        
        
        [DispId(134217780)]
        public virtual extern void MUI_Install([In()] int LCID, [In()] [MarshalAs(UnmanagedType.BStr)] string bstrFile);
        
        
        [DispId(134217781)]
        public virtual extern void MUI_Uninstall([In()] int LCID);
        
        
        /// <summary>
        /// Returns a BSTR converted to a managed string; the two name strings, the session ID and
        /// the blob all travel in one call.
        /// </summary>
        [DispId(134217792)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string RemoteConnectionParms([In()] [MarshalAs(UnmanagedType.BStr)] string bstrUserName, [In()] [MarshalAs(UnmanagedType.BStr)] string bstrDomainName, [In()] int lSessionID, [In()] [MarshalAs(UnmanagedType.BStr)] string bstrUserHelpBlob);
        
        /// <summary>
        /// Unlike Utility, this returns the interface directly as the method result rather than
        /// through an out parameter.
        /// </summary>
        [DispId(134217793)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IPCHCollection RemoteUserSessionInfo();
    }
    
    /// <summary>
    /// Same members, DispIds and signatures as PCHServiceClass; only the CLSID and the second
    /// interface differ, so a change to one member list has to be repeated in the other to keep
    /// them in step.
    /// </summary>
    [ComImport()]
    [Guid("833E4011-AFF7-4AC3-AAC2-9F24C1457BCE")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    public class PCHServiceRealClass : IPCHService, PCHServiceReal {
        
        [DispId(134217744)]
        public virtual extern bool IsTrusted([In()] [MarshalAs(UnmanagedType.BStr)] string bstrURL);
        
        
        [DispId(134217760)]
        public virtual extern void Utility([In()] [MarshalAs(UnmanagedType.BStr)] string bstrSKU, [In()] int lLCID, [MarshalAs(UnmanagedType.Interface)] out IPCHUtility pVal);
        
        
        [DispId(134217761)]
        public virtual extern void RemoteHelpContents([In()] [MarshalAs(UnmanagedType.BStr)] string bstrSKU, [In()] int lLCID, [MarshalAs(UnmanagedType.Interface)] out IPCHRemoteHelpContents pVal);
        
        
        [DispId(134217768)]
        public virtual extern void RegisterHost([In()] [MarshalAs(UnmanagedType.BStr)] string bstrID, [In()] [MarshalAs(UnmanagedType.IUnknown)] object pObj);
        
        
        [DispId(134217769)]
        public virtual extern void CreateScriptWrapper([In()] ref System.Guid rclsid, [In()] [MarshalAs(UnmanagedType.BStr)] string bstrCode, [In()] [MarshalAs(UnmanagedType.BStr)] string bstrURL, [MarshalAs(UnmanagedType.IUnknown)] out object ppObj);
        
        
        [DispId(134217776)]
        public virtual extern void TriggerScheduledDataCollection([In()] bool fStart);
        
        
        [DispId(134217777)]
        public virtual extern void PrepareForShutdown();
        
        
        [DispId(134217778)]
        public virtual extern void ForceSystemRestore();
        
        
        [DispId(134217779)]
        public virtual extern void UpgradeDetected();
        
        
        [DispId(134217780)]
        public virtual extern void MUI_Install([In()] int LCID, [In()] [MarshalAs(UnmanagedType.BStr)] string bstrFile);
        
        
        [DispId(134217781)]
        public virtual extern void MUI_Uninstall([In()] int LCID);
        
        
        [DispId(134217792)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string RemoteConnectionParms([In()] [MarshalAs(UnmanagedType.BStr)] string bstrUserName, [In()] [MarshalAs(UnmanagedType.BStr)] string bstrDomainName, [In()] int lSessionID, [In()] [MarshalAs(UnmanagedType.BStr)] string bstrUserHelpBlob);
        
        [DispId(134217793)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IPCHCollection RemoteUserSessionInfo();
    }
    
    /// <summary>
    /// Creatable COM class exposing IPCHUpdate; as with the service classes, callers reach its
    /// members through its interfaces because no class interface is generated.
    /// </summary>
    [ComImport()]
    [Guid("833E4012-AFF7-4AC3-AAC2-9F24C1457BCE")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    public class PCHUpdateClass : IPCHUpdate, PCHUpdate {
        
        /// <summary>
        /// Optional object parameters marshaled as Struct travel as VARIANTs; a caller can pass
        /// Type.Missing to mark vSKU or vLanguage as omitted.
        /// </summary>
        [DispId(134414352)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string LatestVersion([In()] [MarshalAs(UnmanagedType.BStr)] string bstrVendorID, [In()] [MarshalAs(UnmanagedType.BStr)] string bstrProductID, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object vSKU, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object vLanguage);
        
        
        /// <summary>
        /// bForce is a plain boolean flag; vSKU and vLanguage follow the same optional-VARIANT rule
        /// as LatestVersion.
        /// </summary>
        [DispId(134414353)]
        public virtual extern void CreateIndex([In()] bool bForce, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object vSKU, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object vLanguage);
        
        
        [DispId(134414354)]
        public virtual extern void UpdatePkg([In()] [MarshalAs(UnmanagedType.BStr)] string bstrPathname, [In()] bool bSilent);
        
        
        [DispId(134414355)]
        public virtual extern void RemovePkg([In()] [MarshalAs(UnmanagedType.BStr)] string bstrPathname);
        
        
        /// <summary>
        /// vVersion is optional, so a package can be named by vendor and product alone.
        /// </summary>
        [DispId(134414356)]
        public virtual extern void RemovePkgByID([In()] [MarshalAs(UnmanagedType.BStr)] string bstrVendorID, [In()] [MarshalAs(UnmanagedType.BStr)] string bstrProductID, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object vVersion);
    }
    
    /// <summary>
    /// Mirrors PCHUpdateClass member for member with the same DispIds; only the CLSID and the
    /// second interface differ.
    /// </summary>
    [ComImport()]
    [Guid("833E4013-AFF7-4AC3-AAC2-9F24C1457BCE")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    public class PCHUpdateRealClass : IPCHUpdate, PCHUpdateReal {
        
        [DispId(134414352)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string LatestVersion([In()] [MarshalAs(UnmanagedType.BStr)] string bstrVendorID, [In()] [MarshalAs(UnmanagedType.BStr)] string bstrProductID, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object vSKU, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object vLanguage);
        
        
        [DispId(134414353)]
        public virtual extern void CreateIndex([In()] bool bForce, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object vSKU, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object vLanguage);
        
        
        [DispId(134414354)]
        public virtual extern void UpdatePkg([In()] [MarshalAs(UnmanagedType.BStr)] string bstrPathname, [In()] bool bSilent);
        
        
        [DispId(134414355)]
        public virtual extern void RemovePkg([In()] [MarshalAs(UnmanagedType.BStr)] string bstrPathname);
        
        
        [DispId(134414356)]
        public virtual extern void RemovePkgByID([In()] [MarshalAs(UnmanagedType.BStr)] string bstrVendorID, [In()] [MarshalAs(UnmanagedType.BStr)] string bstrProductID, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object vVersion);
    }
    
    [ComImport()]
    [Guid("833E4020-AFF7-4AC3-AAC2-9F24C1457BCE")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComSourceInterfaces("HelpServiceTypeLib.DSAFDataCollectionEvents\0\0")]
    public partial class SAFDataCollectionClass : ISAFDataCollection, SAFDataCollection, DSAFDataCollectionEvents_Event {
        
        /// <summary>
        /// The class lacks FCanCreate and lists DSAFDataCollectionEvents in ComSourceInterfaces, a
        /// null-separated name list ending in a double null, so events raised by the COM object
        /// reach .NET handlers through DSAFDataCollectionEvents_Event. Here two snapshot file names
        /// go in and a diff file name is given for the output.
        /// </summary>
        [DispId(134349872)]
        public virtual extern void CompareSnapshots([In()] [MarshalAs(UnmanagedType.BStr)] string bstrFilenameT0, [In()] [MarshalAs(UnmanagedType.BStr)] string bstrFilenameT1, [In()] [MarshalAs(UnmanagedType.BStr)] string bstrFilenameDiff);
        
        
        [DispId(134349873)]
        public virtual extern void ExecuteSync();
        
        
        [DispId(134349874)]
        public virtual extern void ExecuteAsync();
        
        
        [DispId(134349875)]
        public virtual extern void Abort();
        
        
        /// <summary>
        /// The result is a bare IUnknown wrapper; casting it to a specific interface triggers a
        /// QueryInterface and throws InvalidCastException if the object does not support that
        /// interface.
        /// </summary>
        [DispId(134349876)]
        [return: MarshalAs(UnmanagedType.IUnknown)]
        public virtual extern object MachineData_GetStream();
        
        [DispId(134349877)]
        [return: MarshalAs(UnmanagedType.IUnknown)]
        public virtual extern object History_GetStream();
    }
    
    [ComImport()]
    [Guid("833E4021-AFF7-4AC3-AAC2-9F24C1457BCE")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComSourceInterfaces("HelpServiceTypeLib.DSAFCabinetEvents\0\0")]
    public partial class SAFCabinetClass : ISAFCabinet, SAFCabinet, DSAFCabinetEvents_Event {
        
        /// <summary>
        /// Events from this object arrive through DSAFCabinetEvents_Event. vFileName is an optional
        /// VARIANT, so Type.Missing leaves it out.
        /// </summary>
        [DispId(134350608)]
        public virtual extern void AddFile([In()] [MarshalAs(UnmanagedType.BStr)] string bstrFilePath, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object vFileName);
        
        
        [DispId(134350609)]
        public virtual extern void Compress([In()] [MarshalAs(UnmanagedType.BStr)] string bstrCabinetFile);
        
        [DispId(134350610)]
        public virtual extern void Abort();
    }
    
    /// <summary>
    /// Session states run 0 through 10, with pchStateInvalid last.
    /// </summary>
    public enum SessionStateEnum {
        
        pchActive = 0,
        
        pchConnected = 1,
        
        pchConnectQuery = 2,
        
        pchShadow = 3,
        
        pchDisconnected = 4,
        
        pchIdle = 5,
        
        pchListen = 6,
        
        pchReset = 7,
        
        pchDown = 8,
        
        pchInit = 9,
        
        pchStateInvalid = 10,
    }

    /// <summary>
    /// pchIncidentMax (3) is one past pchIncidentClosed.
    /// </summary>
    public enum __MIDL___MIDL_itf_helpservicetypelib_0114_0001 {
        
        pchIncidentInvalid = 0,
        
        pchIncidentOpen = 1,
        
        pchIncidentClosed = 2,
        
        pchIncidentMax = 3,
    }

    /// <summary>
    /// pchIncidentsMax (7) is one past pchClosedIncidentsAllUsers; values 4 to 6 repeat 1 to 3 for
    /// all users.
    /// </summary>
    public enum __MIDL___MIDL_itf_helpservicetypelib_0114_0002 {
        
        pchIncidentsInvalid = 0,
        
        pchAllIncidents = 1,
        
        pchOpenIncidents = 2,
        
        pchClosedIncidents = 3,
        
        pchAllIncidentsAllUsers = 4,
        
        pchOpenIncidentsAllUsers = 5,
        
        pchClosedIncidentsAllUsers = 6,
        
        pchIncidentsMax = 7,
    }
    
    /// <summary>
    /// Has the same names and values as SessionStateEnum, so a value converts between the two with
    /// a plain cast, for example (SessionStateEnum)value.
    /// </summary>
    public enum __MIDL___MIDL_itf_helpservicetypelib_0114_0003 {
        
        pchActive = 0,
        
        pchConnected = 1,
        
        pchConnectQuery = 2,
        
        pchShadow = 3,
        
        pchDisconnected = 4,
        
        pchIdle = 5,
        
        pchListen = 6,
        
        pchReset = 7,
        
        pchDown = 8,
        
        pchInit = 9,
        
        pchStateInvalid = 10,
    }
    
    /// <summary>
    /// Has the same names and values 0 to 13 as ParamTypeEnum, so values cast directly between
    /// them.
    /// </summary>
    public enum __MIDL___MIDL_itf_helpservicetypelib_0143_0001 {
        
        PARAM_UI1 = 0,
        
        PARAM_I2 = 1,
        
        PARAM_I4 = 2,
        
        PARAM_R4 = 3,
        
        PARAM_R8 = 4,
        
        PARAM_BOOL = 5,
        
        PARAM_DATE = 6,
        
        PARAM_BSTR = 7,
        
        PARAM_I1 = 8,
        
        PARAM_UI2 = 9,
        
        PARAM_UI4 = 10,
        
        PARAM_INT = 11,

        PARAM_UINT = 12,

        PARAM_LIST = 13,
    }
    
    /// <summary>
    /// The explicit int base matches the default underlying type, so it has the same size as the
    /// enum above.
    /// </summary>
    public enum ParamTypeEnum : int {

        PARAM_UI1 = 0,

        PARAM_I2 = 1,

        PARAM_I4 = 2,

        PARAM_R4 = 3,

        PARAM_R8 = 4,

        PARAM_BOOL = 5,

        PARAM_DATE = 6,

        PARAM_BSTR = 7,

        PARAM_I1 = 8,

        PARAM_UI2 = 9,

        PARAM_UI4 = 10,

        PARAM_INT = 11,

        PARAM_UINT = 12,

        PARAM_LIST = 13,
    }
    
    /// <summary>
    /// Values derive by chaining: CC_CDECL is 1, so CC_MSCPASCAL is 2, CC_MACPASCAL 3, CC_STDCALL
    /// 4, and so on up to CC_MPWPASCAL 8.
    /// </summary>
    public enum tagCALLCONV {
        
        CC_FASTCALL = 0,
        
        CC_CDECL = 1,
        
        CC_MSCPASCAL = CC_CDECL + 1,
        
        /// <summary>
        /// CC_PASCAL is an alias of CC_MSCPASCAL (both 2), so ToString on the value 2 may give
        /// either name.
        /// </summary>
        CC_PASCAL = CC_MSCPASCAL,
        
        CC_MACPASCAL = CC_PASCAL + 1,
        
        CC_STDCALL = CC_MACPASCAL + 1,
        
        CC_FPFASTCALL = CC_STDCALL + 1,
        
        CC_SYSCALL = CC_FPFASTCALL + 1,
        
        CC_MPWCDECL = CC_SYSCALL + 1,
        
        CC_MPWPASCAL = CC_MPWCDECL + 1,
        
        /// <summary>
        /// CC_MAX is 9, one past CC_MPWPASCAL.
        /// </summary>
        CC_MAX = CC_MPWPASCAL + 1,
    }
    
    /// <summary>
    /// Status codes 0 to 3 for a cabinet compression.
    /// </summary>
    public enum tagCB_STATUS {
        
        CB_NOTACTIVE = 0,
        
        CB_COMPRESSING = 1,
        
        CB_COMPLETED = 2,
        
        CB_FAILED = 3,
    }
    
    /// <summary>
    /// Declaration order differs from value order; Enum.GetValues sorts by value, so DC_COMPARING
    /// (5) comes last there.
    /// </summary>
    public enum tagDC_STATUS {
        
        DC_NOTACTIVE = 0,
        
        DC_COLLECTING = 1,
        
        /// <summary>
        /// DC_COMPARING is 5 even though it is declared third, so code that compares these values
        /// numerically must not assume declaration order.
        /// </summary>
        DC_COMPARING = 5,
        
        DC_FAILED = 2,
        
        DC_COMPLETED = 3,
        
        DC_NODELTA = 4,
    }
    
    /// <summary>
    /// DESCKIND_MAX (5) is one past DESCKIND_IMPLICITAPPOBJ.
    /// </summary>
    public enum tagDESCKIND {
        
        DESCKIND_NONE = 0,
        
        DESCKIND_FUNCDESC = 1,
        
        DESCKIND_VARDESC = 2,
        
        DESCKIND_TYPECOMP = 3,
        
        DESCKIND_IMPLICITAPPOBJ = 4,

        DESCKIND_MAX = 5,
    }
    
    /// <summary>
    /// Sequential with Pack=4, so field order and alignment of at most four bytes must match the
    /// native element description.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack=4)]
    public struct tagELEMDESC {
        
        public tagTYPEDESC tdesc;
        
        public tagPARAMDESC paramdesc;
    }
    
    public enum tagEUploadType {
        
        eutBug = 0,
        
        eutEscalated = 1,
        
        eutNonEscalated = 2,
    }
    
    /// <summary>
    /// Mirrors the OLE Automation FUNCDESC layout; ComConversionLoss marks pointer fields whose
    /// target type is not represented, so they are raw IntPtr values read with Marshal.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack=4)]
    [ComConversionLoss()]
    public struct tagFUNCDESC {
        
        public int memid;
        
        [ComConversionLoss()]
        public System.IntPtr lprgscode;
        
        [ComConversionLoss()]
        public System.IntPtr lprgelemdescParam;
        
        public tagFUNCKIND funckind;
        
        public tagINVOKEKIND invkind;
        
        public tagCALLCONV callconv;
        
        public short cParams;
        
        /// <summary>
        /// Counts the optional parameters among cParams.
        /// </summary>
        public short cParamsOpt;
        
        /// <summary>
        /// For FUNC_VIRTUAL functions, the offset of the entry in the virtual function table.
        /// </summary>
        public short oVft;
        
        public short cScodes;
        
        /// <summary>
        /// Describes the function's return type.
        /// </summary>
        public tagELEMDESC elemdescFunc;
        
        public ushort wFuncFlags;
    }
    
    public enum tagFUNCKIND {
        
        FUNC_VIRTUAL = 0,
        
        FUNC_PUREVIRTUAL = 1,
        
        FUNC_NONVIRTUAL = 2,
        
        FUNC_STATIC = 3,

        FUNC_DISPATCH = 4,
    }
    
    /// <summary>
    /// Sequential with Pack=4; ComAliasName records the type-library alias of dwReserved.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack=4)]
    public struct tagIDLDESC {

        [ComAliasName("HelpServiceTypeLib.ULONG_PTR")]
        public uint dwReserved;
        
        public ushort wIDLFlags;
    }
    
    /// <summary>
    /// Each value is a distinct bit (1, 2, 4, 8), so the kinds can be tested with a bitwise AND.
    /// </summary>
    public enum tagINVOKEKIND {
        
        INVOKE_FUNC = 1,
        
        INVOKE_PROPERTYGET = 2,
        
        INVOKE_PROPERTYPUT = 4,
        
        INVOKE_PROPERTYPUTREF = 8,
    }
    
    /// <summary>
    /// Describes an array type; like tagFUNCDESC, it is marked ComConversionLoss because rgbounds
    /// is kept as a raw pointer.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack=4)]
    [ComConversionLoss()]
    public struct tagARRAYDESC {
        
        public tagTYPEDESC tdescElem;
        
        public ushort cDims;
        
        [ComConversionLoss()]
        public System.IntPtr rgbounds;
    }
}
