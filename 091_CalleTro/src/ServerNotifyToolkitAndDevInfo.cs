/*
 * Managed views of a COM component: callback delegates, two IUnknown-based interfaces, a COM class
 * and the integer enums that cross the boundary. One interface receives server-side connection,
 * package, progress, error, status and credential calls. The other creates, fills, processes and
 * releases message instances. The class builds and reads a device description of data stores,
 * content-type capabilities and extensions. No member has a managed body: the runtime forwards
 * each call to native code, so signatures, attribute values, method order and enum numbers must
 * stay as they are. Short indexes returned by the create and insert methods are what the later
 * insert and read methods take.
 */
namespace CalleTro
{
    /// <summary>
    /// ComVisible(false) keeps this delegate out of what the assembly exposes to COM. Progress
    /// arrives as two ints; a handler turning them into a percentage should guard ulAll == 0 and
    /// multiply in long, e.g. 512 and 2048 give 512 * 100 / 2048 = 25, while int multiplication
    /// overflows once ulSoFar passes about 21 million.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void ISMLNotify_DataTransferredNotifyEventHandler([System.Runtime.InteropServices.InAttribute()] SMLOperation SMLWOper, [System.Runtime.InteropServices.InAttribute()] int ulSoFar, [System.Runtime.InteropServices.InAttribute()] int ulAll);

    /// <summary>
    /// CommType uses the SMLCommandType values declared below, where 0 is SMLW_CT_UNDEF; the phase
    /// parameter keeps its spelling Phace.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void ISMLNotify_ErrorInSMLProcessNotifyEventHandler([System.Runtime.InteropServices.InAttribute()] SMLProcessPhase Phace, [System.Runtime.InteropServices.InAttribute()] SMLProcessError ErrType, [System.Runtime.InteropServices.InAttribute()] SMLCommandType CommType);

    /// <summary>
    /// The package comes in as ref System.Array, so a handler may replace the array as well as read
    /// it; the element type is not fixed by this signature, so cast to the expected type and check
    /// Length before indexing.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void ISMLNotify_IncomingPackageNotifyEventHandler([System.Runtime.InteropServices.InAttribute()] ref System.Array pPackageData);

    /// <summary>
    /// Both arguments are enums passed by value as their underlying ints.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void ISMLNotify_StatusNotifyEventHandler([System.Runtime.InteropServices.InAttribute()] SMLOperation SmlOper, [System.Runtime.InteropServices.InAttribute()] SMLState SMLStat);

    /// <summary>
    /// ComImport plus the Guid make this a description of an existing COM interface, not a new
    /// type. InterfaceType 1 is InterfaceIsIUnknown, so the methods take vtable slots after the
    /// three IUnknown ones in declaration order. TypeLibType 256 is the OLE Automation flag.
    /// Reordering, inserting or removing a method shifts each later slot and sends calls to the
    /// wrong native function.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(((short)(1)))]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(256)))]
    [System.Runtime.InteropServices.GuidAttribute("39E7BB81-286A-4592-A157-5BF10ACF4C8C")]
    public interface ISMLServerNotify
    {
        
        /// <summary>
        /// Strings cross as BSTR. An implementation answers through pbAcceptConn: C# makes every
        /// return path assign it, and the written bool is what goes back to the caller.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void IncomingSrvConnectNotify([System.Runtime.InteropServices.InAttribute()] int iDevID, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrDevName, [System.Runtime.InteropServices.InAttribute()] SMLMediaType MediaType, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrTarget, out bool pbAcceptConn);
        
        /// <summary>
        /// The incoming package is passed by reference and the reply leaves through
        /// pPackageDataOut; System.Array parameters marshal as SAFEARRAY by default, and an
        /// implementation must assign the out array on every path.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ExchangeSrvPackageNotify([System.Runtime.InteropServices.InAttribute()] ref System.Array pPackageDataIn, out System.Array pPackageDataOut);
        
        /// <summary>
        /// Same parameter list as both DataTransferred delegates in this namespace, so an
        /// implementation can forward its arguments to either unchanged.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DataTransferredSrvNotify([System.Runtime.InteropServices.InAttribute()] SMLOperation SMLWOper, [System.Runtime.InteropServices.InAttribute()] int ulSoFar, [System.Runtime.InteropServices.InAttribute()] int ulAll);
        
        /// <summary>
        /// Unlike the ISMLNotify error delegate above, no SMLProcessPhase is passed here, only the
        /// error kind and command type.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ErrorWithIncomingSrvNotify([System.Runtime.InteropServices.InAttribute()] SMLProcessError ErrType, [System.Runtime.InteropServices.InAttribute()] SMLCommandType CommType);
        
        /// <summary>
        /// Same parameter list as the StatusNotify and StatusSrvNotify delegates.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void StatusSrvNotify([System.Runtime.InteropServices.InAttribute()] SMLOperation SmlOper, [System.Runtime.InteropServices.InAttribute()] SMLState SMLStat);
        
        /// <summary>
        /// Both strings are [In, Out] ref BSTRs: the implementation sees the current values, and
        /// whatever it assigns is marshaled back, so a string left untouched returns exactly as it
        /// arrived.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void PasswordSrvNotify([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string psUserName, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string psPassword);
    }

    /// <summary>
    /// Matches DataTransferredSrvNotify parameter for parameter, so an event wrapper can raise it
    /// straight from that method.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void ISMLServerNotify_DataTransferredSrvNotifyEventHandler([System.Runtime.InteropServices.InAttribute()] SMLOperation SMLWOper, [System.Runtime.InteropServices.InAttribute()] int ulSoFar, [System.Runtime.InteropServices.InAttribute()] int ulAll);

    /// <summary>
    /// Matches ErrorWithIncomingSrvNotify: error kind and command type, no phase.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void ISMLServerNotify_ErrorWithIncomingSrvNotifyEventHandler([System.Runtime.InteropServices.InAttribute()] SMLProcessError ErrType, [System.Runtime.InteropServices.InAttribute()] SMLCommandType CommType);

    /// <summary>
    /// A handler must set pPackageDataOut before returning; if several handlers share one multicast
    /// delegate, only the out value of the last handler invoked survives.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void ISMLServerNotify_ExchangeSrvPackageNotifyEventHandler([System.Runtime.InteropServices.InAttribute()] ref System.Array pPackageDataIn, out System.Array pPackageDataOut);

    /// <summary>
    /// Matches StatusSrvNotify; both values are enums passed by value.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void ISMLServerNotify_StatusSrvNotifyEventHandler([System.Runtime.InteropServices.InAttribute()] SMLOperation SmlOper, [System.Runtime.InteropServices.InAttribute()] SMLState SMLStat);

    /// <summary>
    /// Same ComImport, IUnknown and automation flags as ISMLServerNotify, so the vtable-order rule
    /// applies here too: slot order is the declaration order below.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(((short)(1)))]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(256)))]
    [System.Runtime.InteropServices.GuidAttribute("4226ED2B-1467-407D-AA0C-F8F196667354")]
    public interface ISMLToolkit
    {
        
        /// <summary>
        /// ppISMLI is an [In, Out] ref interface pointer: the variable passed in is overwritten
        /// with the instance the native side writes, and its type is the one InsertSMLCommand
        /// takes. XMLEncType and lInstSize are passed by value.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void CreateSMLInstance([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string sInstName, [System.Runtime.InteropServices.InAttribute()] int lInstSize, [System.Runtime.InteropServices.InAttribute()] XMLEncodingType XMLEncType, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] ref SMLInstance ppISMLI);
        
        /// <summary>
        /// Takes the instance as an interface pointer by value; the caller's reference is not
        /// replaced.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void InsertSMLCommand([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] SMLInstance pISMLI);
        
        /// <summary>
        /// bFinal has no MarshalAs, so on a COM interface method it uses the default bool
        /// marshaling, VARIANT_BOOL.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ProcessSMLMessage([System.Runtime.InteropServices.InAttribute()] bool bFinal);
        
        /// <summary>
        /// No argument names what is released; it acts on state the toolkit object holds itself.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ReleaseSMLInstance();
    }

    /// <summary>
    /// Values are explicit because they cross to native code as ints; renumbering breaks that
    /// mapping. The same names appear in SLConn_ServType with other numbers (PHONET is 0 here and 3
    /// there, FT is 3 here and 1 there), so converting between the two through int changes meaning;
    /// map by name.
    /// </summary>
    public enum SLConn_ConnType
    {
        
        SLConn_Type_PHONET = 0,
        
        SLConn_Type_OBEX = 1,
        
        SLConn_Type_SYNCML = 2,
        
        SLConn_Type_FT = 3,
    }

    /// <summary>
    /// Six values, 0 to 5. PHONET, OBEX, SYNCML and FT share names with SLConn_ConnType but not
    /// numbers; CAPABILITY and PCD exist only here.
    /// </summary>
    public enum SLConn_ServType
    {
        
        SLConn_Serv_SYNCML = 0,
        
        SLConn_Serv_FT = 1,
        
        SLConn_Serv_OBEX = 2,
        
        SLConn_Serv_PHONET = 3,
        
        SLConn_Serv_CAPABILITY = 4,
        
        SLConn_Serv_PCD = 5,
    }

    /// <summary>
    /// Numbered 0 to 4; the names New1 to New4 are used as they stand.
    /// </summary>
    public enum SLConn_ServerType
    {
        
        SLConn_Server_NOX = 0,
        
        SLConn_Server_New1 = 1,
        
        SLConn_Server_New2 = 2,
        
        SLConn_Server_New3 = 3,
        
        SLConn_Server_New4 = 4,
    }

    /// <summary>
    /// The Guid gives the enum its type-library identity and leaves its values alone. Values run
    /// without gaps from 0 to 24, and 0, SMLW_CT_UNDEF, is default(SMLCommandType), so an unset
    /// field reads as undefined, not as a command.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("9CBE1C8F-AA61-40DE-A8C2-F8344B093ED7")]
    public enum SMLCommandType
    {
        
        SMLW_CT_UNDEF = 0,
        
        SMLW_CT_ERROR = 1,
        
        SMLW_CT_ADD = 2,
        
        SMLW_CT_ALERT = 3,
        
        /// <summary>
        /// Each start/end pair sits on consecutive values: ATOMIC 4 and 5, SEQUENCE 14 and 15, SYNC
        /// 17 and 18.
        /// </summary>
        SMLW_CT_ATOMIC_START = 4,
        
        SMLW_CT_ATOMIC_END = 5,
        
        SMLW_CT_COPY = 6,
        
        SMLW_CT_DELETE = 7,
        
        SMLW_CT_EXEC = 8,
        
        SMLW_CT_GET = 9,
        
        SMLW_CT_MAP = 10,
        
        SMLW_CT_PUT = 11,
        
        SMLW_CT_RESULTS = 12,
        
        SMLW_CT_SEARCH = 13,
        
        SMLW_CT_SEQUENCE_START = 14,
        
        SMLW_CT_SEQUENCE_END = 15,
        
        SMLW_CT_STATUS = 16,
        
        SMLW_CT_SYNC_START = 17,
        
        SMLW_CT_SYNC_END = 18,
        
        SMLW_CT_REPLACE = 19,
        
        SMLW_CT_HEADER = 20,
        
        SMLW_CT_PUT_GET = 21,
        
        SMLW_CT_CMD_GROUP = 22,
        
        SMLW_CT_GENERIC = 23,
        
        /// <summary>
        /// FINAL is the highest value. C# accepts any int in an enum cast, so an int outside 0 to
        /// 24 received from native code becomes an unnamed SMLCommandType; check it with
        /// Enum.IsDefined before switching on it.
        /// </summary>
        SMLW_CT_FINAL = 24,
    }

    /// <summary>
    /// TypeLibType 2 is FCanCreate, ClassInterface 0 is None, and the Guid is the class id: new
    /// SMLDevInfoClass() creates the native object through the runtime callable wrapper, and each
    /// virtual extern method below is carried out by that native object. The wrapper holds a native
    /// reference until it is collected or released with Marshal.ReleaseComObject.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(2)))]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(((short)(0)))]
    [System.Runtime.InteropServices.GuidAttribute("E2BD5977-1590-495B-B39E-BB02BCA5FBE2")]
    public class SMLDevInfoClass : ISMLDevInfo, SMLDevInfo
    {
        
        /// <summary>
        /// The element type of the returned array is not fixed by this signature; check it before
        /// casting elements.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern System.Array GetDevInfoList();
        
        /// <summary>
        /// Counts come back as short, so nothing above 32767 can be reported; loop variables
        /// compared against them should be short or cast.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern short GetDevInfoCount();
        
        /// <summary>
        /// Takes no arguments; what it clears is state held inside the native object.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void ClearContent();
        
        /// <summary>
        /// Every input is passed by value except psaSyncTypes, a SAFEARRAY passed by reference. The
        /// short written to pnStoreIdx is the store index that InsertStore_RX, InsertStore_TX,
        /// InsertStore_SyncSupport, ReadDataStore and ReadStore_RX/TX take as nStoreIdx.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void CreateDataStore([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string sSourceRef, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string sDisplayName, [System.Runtime.InteropServices.InAttribute()] short nMaxGUIDSize, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string sRXPREF_CTType, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string sRXPREF_CTVer, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string sTXPREF_CTType, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string sTXPREF_CTVer, [System.Runtime.InteropServices.InAttribute()] bool bSharedMem, [System.Runtime.InteropServices.InAttribute()] int lMaxMem, [System.Runtime.InteropServices.InAttribute()] short nMaxID, [System.Runtime.InteropServices.InAttribute()] ref System.Array psaSyncTypes, out short pnStoreIdx);
        
        /// <summary>
        /// InsertStore_RX and InsertStore_TX have identical parameter lists: store index, then one
        /// CTType/CTVer pair per call. Swapping one for the other still compiles, so only the name
        /// tells them apart.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void InsertStore_RX([System.Runtime.InteropServices.InAttribute()] short nStoreIdx, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string sCTType, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string sCTVer);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void InsertStore_TX([System.Runtime.InteropServices.InAttribute()] short nStoreIdx, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string sCTType, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string sCTVer);
        
        /// <summary>
        /// TypeLibFunc 64 is FHidden; it only hides the method in type-library browsers, and the
        /// call works as any other.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        public virtual extern void InsertStore_SyncSupport([System.Runtime.InteropServices.InAttribute()] short nStoreIdx, [System.Runtime.InteropServices.InAttribute()] SMLSyncType SyncType);
        
        /// <summary>
        /// Returns CreateDataStore's values through out parameters in the same order, with the sync
        /// types as an out array; the marshaler turns each BSTR into a managed string and frees the
        /// native copy.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void ReadDataStore([System.Runtime.InteropServices.InAttribute()] short nStoreIdx, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] out string psSourceRef, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] out string psDisplayName, out short pnMaxGUIDSize, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] out string psRXPREF_CTType, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] out string psRXPREF_CTVer, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] out string psTXPREF_CTType, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] out string psTXPREF_CTVer, out bool pbSharedMem, out int plMaxMem, out short pnMaxID, out System.Array psaSyncTypes);
        
        /// <summary>
        /// Short count of data stores; see GetDevInfoCount for the 32767 ceiling.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern short GetDataStoreCount();
        
        /// <summary>
        /// Gives the RX and TX counts for one store together through two out shorts, against which
        /// ReadStore_RX and ReadStore_TX are read by nRXIdx and nTXIdx.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void GetDataStore_XCount([System.Runtime.InteropServices.InAttribute()] short nDSIndex, out short pnDS_RXCount, out short pnDS_TXCount);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void ReadStore_RX([System.Runtime.InteropServices.InAttribute()] short nStoreIdx, [System.Runtime.InteropServices.InAttribute()] short nRXIdx, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] out string psCTType, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] out string psCTVer);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void ReadStore_TX([System.Runtime.InteropServices.InAttribute()] short nStoreIdx, [System.Runtime.InteropServices.InAttribute()] short nTXIdx, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] out string psCTType, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] out string psCTVer);
        
        /// <summary>
        /// The short written to pnCTCapIdx is the nCTCapIdx that InsertCT_Property, InsertCT_Param,
        /// ReadCTCap and ReadCT_Property/Param take.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void CreateCTCap([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string sCTType, out short pnCTCapIdx);
        
        /// <summary>
        /// Adds a property under a capability and returns its index in pnPropIdx; InsertCT_Param
        /// then needs both that capability index and this property index, which makes three levels:
        /// capability, property, parameter.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void InsertCT_Property([System.Runtime.InteropServices.InAttribute()] short nCTCapIdx, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string sName, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string sDName, [System.Runtime.InteropServices.InAttribute()] ref System.Array psaValenum, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string sDataType, [System.Runtime.InteropServices.InAttribute()] int lSize, out short pnPropIdx);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void InsertCT_Param([System.Runtime.InteropServices.InAttribute()] short nCTCapIdx, [System.Runtime.InteropServices.InAttribute()] short nPropIdx, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string sName, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string sDName, [System.Runtime.InteropServices.InAttribute()] ref System.Array psaValenum, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string sDataType, [System.Runtime.InteropServices.InAttribute()] int lSize);
        
        /// <summary>
        /// Short count of capabilities, the top level of that nesting.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern short GetCTCapCount();
        
        /// <summary>
        /// Property count under one capability, the middle level.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void GetCTCap_PropCount([System.Runtime.InteropServices.InAttribute()] short nCTCapIndex, out short pnCTC_PropCount);
        
        /// <summary>
        /// Parameter count needs both a capability and a property index, matching the three-level
        /// addressing of ReadCT_Param.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void GetCTCap_ParamCount([System.Runtime.InteropServices.InAttribute()] short nCTCapIndex, [System.Runtime.InteropServices.InAttribute()] short nCTPropIndex, out short pnCTC_ParamCount);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void ReadCTCap([System.Runtime.InteropServices.InAttribute()] short nCTCapIdx, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] out string psCTType);
        
        /// <summary>
        /// Mirrors InsertCT_Property's inputs as outputs, with psaValenum returned as an out array
        /// rather than by ref.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void ReadCT_Property([System.Runtime.InteropServices.InAttribute()] short nCTCapIdx, [System.Runtime.InteropServices.InAttribute()] short nPropIdx, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] out string psName, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] out string psDName, out System.Array psaValenum, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] out string psDataType, out int plSize);
        
        /// <summary>
        /// Addressed by three indexes, capability, property and parameter, in that order.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void ReadCT_Param([System.Runtime.InteropServices.InAttribute()] short nCTCapIdx, [System.Runtime.InteropServices.InAttribute()] short nPropIdx, [System.Runtime.InteropServices.InAttribute()] short nParamIdx, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] out string psName, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] out string psDName, out System.Array psaValenum, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] out string psDataType, out int plSize);
        
        /// <summary>
        /// Unlike CreateDataStore and CreateCTCap, no index comes back; extensions are reached
        /// afterwards only through GetExtensionCount and ReadExtension.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void CreateExtension([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string sExtName, [System.Runtime.InteropServices.InAttribute()] ref System.Array psaExtValues);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern short GetExtensionCount();
        
        /// <summary>
        /// Returns the extension name and its values array for one index.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void ReadExtension([System.Runtime.InteropServices.InAttribute()] short nExtIdx, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] out string psExtName, out System.Array psaExtValues);
    }

    /// <summary>
    /// Values run from 0 to 12 without gaps; 0, SMLW_DI_UNDEFINED, is the default, so an unset
    /// value reads as undefined.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("35DCBF84-30AC-48EE-A82A-6CD66619FE8D")]
    public enum SMLDevInfoType
    {
        
        SMLW_DI_UNDEFINED = 0,
        
        SMLW_DI_VERDTD = 1,
        
        SMLW_DI_MAN = 2,
        
        SMLW_DI_MOD = 3,
        
        SMLW_DI_OEM = 4,
        
        SMLW_DI_FWV = 5,
        
        SMLW_DI_SWV = 6,
        
        SMLW_DI_HWV = 7,
        
        SMLW_DI_DEVID = 8,
        
        SMLW_DI_DEVTYPE = 9,
        
        SMLW_DI_DATASTORE = 10,
        
        SMLW_DI_CTCAP = 11,
        
        SMLW_DI_EXT = 12,
    }

    /// <summary>
    /// Three values, 0 to 2, with 0, SMLW_IE_TYPE_UNDEF, as the default.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("F320406F-CAD7-462F-B340-79BC37E6949E")]
    public enum SMLIEType
    {
        
        SMLW_IE_TYPE_UNDEF = 0,
        
        SMLW_IE_TYPE_CDATA = 1,
        
        SMLW_IE_TYPE_DEVICEINFO = 2,
    }
}
