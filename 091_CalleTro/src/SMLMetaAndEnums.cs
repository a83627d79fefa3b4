/*
 * Creates a COM metadata object and defines the named integer codes that pass across the interop
 * boundary with it. SMLMetaClass has no managed method bodies. Each member is extern with
 * InternalCall, so the runtime forwards the call to the COM object registered under the class
 * GUID. Strings are converted to and from BSTR as the MarshalAs attributes state. The enums name
 * fixed numeric codes for metadata kinds, operations, errors, phases, states, status codes, sync
 * types, clear levels, encodings and connection settings, and those numbers are what get
 * exchanged.
 */
namespace CalleTro {
    using System;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// ComImport with this GUID makes new SMLMetaClass() create the COM object through the class
    /// factory registered under that GUID. ClassInterfaceType.None generates no class interface, so
    /// the members are reached through ISMLMeta or SMLMeta.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.GuidAttribute("3775D332-0E4A-428F-AF8A-0DABC4350917")]
    public class SMLMetaClass : ISMLMeta, SMLMeta {
        /// <summary>
        /// Returns one anchor string and hands the other back through psLast. The marshaler turns
        /// each BSTR into a managed string and releases the BSTR, so the caller frees nothing.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetAnchor(
                    [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] 
                    out string psLast);
        
        /// <summary>
        /// Takes the last and next anchors together as two in-only BSTRs. Neither managed string is
        /// written back.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetAnchor(
                    [In()] 
                    [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] 
                    string sLast, 
                    [In()] 
                    [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] 
                    string sNext);
        
        /// <summary>
        /// nEMIidx picks an entry by a 16-bit index, and pnEMIAmount comes back with the returned
        /// string. Because both are shorts, no index above 32767 can be passed.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetEMI(
                    [In()] 
                    short nEMIidx, out short pnEMIAmount);
        
        /// <summary>
        /// Takes a single string per call, while GetEMI reads one entry by index, so the setter and
        /// getter differ in shape.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetEMI(
                    [In()] 
                    [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] 
                    string sEMI);
        
        /// <summary>
        /// Returns three values through out parameters, with the same order and types that SetMem
        /// accepts: a flag, a 32-bit amount and a 16-bit identifier.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void GetMem(out bool pbSharedMem, out int plFreeMem, out short pnFreeID);
        
        /// <summary>
        /// All three parameters are in-only. Their types bound what can be stored; for example, an
        /// amount above 2147483647 cannot be expressed as an int.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetMem([System.Runtime.InteropServices.In()] bool bSharedMem, 
                    [System.Runtime.InteropServices.In()] int lFreeMem, 
                    [System.Runtime.InteropServices.In()] short nFreeID);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void ClearContent();
        
        /// <summary>
        /// The returned array is untyped because the signature fixes no element type, so callers
        /// have to check or cast each element themselves.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern System.Array GetMetaList();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern short GetMetaCount();
    }

    /// <summary>
    /// The values run from 0 through 10 with no gaps. UNDEFINED sits at 0, so a default-initialized
    /// field reads as undefined.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("C517F09D-85A1-4FF0-91DE-27A256884E70")]
    public enum SMLMetaType {
        
        SMLW_MD_UNDEFINED = 0,
        
        SMLW_MD_ANCHOR = 1,
        
        SMLW_MD_EMI = 2,
        
        SMLW_MD_FORMAT = 3,
        
        SMLW_MD_MARK = 4,
        
        SMLW_MD_MAXMESSAGESIZE = 5,
        
        SMLW_MD_MEM = 6,
        
        SMLW_MD_NEXTNONCE = 7,
        
        SMLW_MD_SIZE = 8,
        
        SMLW_MD_TYPE = 9,
        
        SMLW_MD_VERSION = 10,
    }
    
    /// <summary>
    /// UNDEFINED is 0, which makes it the default, and the five operations follow as 1 through 5.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("68C47C3D-59BC-4C41-9D2B-99B19D0FE6D4")]
    public enum SMLOperation {
        
        SMLW_OP_UNDEFINED = 0,
        
        SMLW_OP_CONNECT = 1,
        
        SMLW_OP_DISCONNECT = 2,
        
        SMLW_OP_PUT = 3,
        
        SMLW_OP_GET = 4,
        
        SMLW_OP_ABORT = 5,
    }
    
    /// <summary>
    /// Only 0 means OK, so one comparison against SMLW_ERR_OK separates success from every listed
    /// error, 1 through 9.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("6C2F5A13-1E77-4DDB-A91D-8309A6B10A99")]
    public enum SMLProcessError {
        
        SMLW_ERR_OK = 0,
        
        SMLW_ERR_UNSPECIFIED = 1,
        
        SMLW_ERR_NODATA = 2,
        
        SMLW_ERR_NOSMLRT = 3,
        
        SMLW_ERR_SMLRTBUFFEROVERRUN = 4,
        
        SMLW_ERR_SMLRTRESERVED = 5,
        
        SMLW_ERR_OUTOFMEMORY = 6,
        
        SMLW_ERR_CORRUPTDATA = 7,
        
        SMLW_ERR_CANNOTDELIVER = 8,
        
        SMLW_ERR_TIMEOUT = 9,
    }
    
    /// <summary>
    /// IDLE at 0 is the default value, and the seven active phases follow as 1 through 7.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("2EE21013-82D1-43F3-BF1C-1DECADEC78CA")]
    public enum SMLProcessPhase {
        
        SMLW_PH_IDLE = 0,
        
        SMLW_PH_OBEX_CONNECT = 1,
        
        SMLW_PH_OBEX_PUT = 2,
        
        SMLW_PH_OBEX_GET = 3,
        
        SMLW_PH_PROCESSING_SMLRT = 4,
        
        SMLW_PH_HTTP_SEND = 5,
        
        SMLW_PH_HTTP_RECEIVE = 6,
        
        SMLW_PH_HTTP_PROCESS = 7,
    }
    
    /// <summary>
    /// Here 0 is SMLW_STARTED rather than an undefined or idle member, so a default-initialized
    /// SMLState already reads as started.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("A0CA15CE-0A4D-4002-AF94-C296EDBDF79F")]
    public enum SMLState {
        
        SMLW_STARTED = 0,
        
        SMLW_RUNNING = 1,
        
        SMLW_SUCCEEDED = 2,
        
        SMLW_CANCELLED = 3,
        
        SMLW_FAILEDTOSTART = 4,
        
        SMLW_FAILED = 5,
        
        SMLW_CONNECTION_LOST = 6,
        
        SMLW_NOSYNCML_DEVICE = 7,
        
        SMLW_FORBIDDEN_OBEX = 8,
        
        SMLW_BAD_OBEX_REQUEST = 9,
    }
    
    /// <summary>
    /// The codes run from 101 to 513, grouped by hundreds, and 509 has no name. (SMLStatusCode)509
    /// still compiles and holds 509, but Enum.IsDefined returns false for it. With no zero member,
    /// default(SMLStatusCode) matches no name.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("B58BFBD0-E76B-45D8-B5B5-78C85B9A4BF8")]
    public enum SMLStatusCode {
        
        SMLW_ST_INPROGRESS = 101,
        
        SMLW_ST_OK = 200,
        
        SMLW_ST_ITEMADDED = 201,
        
        SMLW_ST_ACCEPTEDFORPROCESSING = 202,
        
        SMLW_ST_NONAUTHORATIVE = 203,
        
        SMLW_ST_NOCONTENT = 204,
        
        SMLW_ST_RESETCONTENT = 205,
        
        SMLW_ST_PARTIALCONTENT = 206,
        
        SMLW_ST_CONFLICTRESOLVEDMERGE = 207,
        
        SMLW_ST_CONFLICTRESOLVEDCLIENT = 208,
        
        SMLW_ST_CONFLICTRESOLVEDDUPLICATE = 209,
        
        SMLW_ST_DELETEWITHOUTARCHIVE = 210,
        
        SMLW_ST_ITEMNOTDELETED = 211,
        
        SMLW_ST_AUTHENTICATIONACCEPTED = 212,
        
        SMLW_ST_MULTIPLECHOICES = 300,
        
        SMLW_ST_MOVEDPERMANENTLY = 301,
        
        SMLW_ST_FOUND = 302,
        
        SMLW_ST_SEEOTHER = 303,
        
        SMLW_ST_NOTMODIFIED = 304,
        
        SMLW_ST_USEPROXY = 305,
        
        SMLW_ST_BADREQUEST = 400,
        
        SMLW_ST_INVALIDCREDENTIALS = 401,
        
        SMLW_ST_PAYMENTREQUIRED = 402,
        
        SMLW_ST_FORBIDDEN = 403,
        
        SMLW_ST_NOTFOUND = 404,
        
        SMLW_ST_COMMANDNOTALLOWED = 405,
        
        SMLW_ST_OPTFEATNOTSUPPORTED = 406,
        
        SMLW_ST_MISSINGCREDENTIALS = 407,
        
        SMLW_ST_REQUESTTIMEOUT = 408,
        
        SMLW_ST_CONFLICT = 409,
        
        SMLW_ST_GONE = 410,
        
        SMLW_ST_SIZEREQUIRED = 411,
        
        SMLW_ST_INCOMPLETECOMMAND = 412,
        
        SMLW_ST_ENTITYTOOLARGE = 413,
        
        SMLW_ST_URITOLONG = 414,
        
        SMLW_ST_UNSUPPORTEDTYPEORFORMAT = 415,
        
        SMLW_ST_REQUESTEDSIZETOOBIG = 416,
        
        SMLW_ST_RETRYLATER = 417,
        
        SMLW_ST_ALREADYEXISTS = 418,
        
        SMLW_ST_CONFLICTRESOLVEDSERVER = 419,
        
        SMLW_ST_DEVICEFULL = 420,
        
        SMLW_ST_UNKNOWNSEARCHGRAMMAR = 421,
        
        SMLW_ST_BADCGISCRIPT = 422,
        
        SMLW_ST_SOFTDELETECONFLICT = 423,
        
        SMLW_ST_COMMANDFAILED = 500,
        
        SMLW_ST_COMMANDNOTIMPLEMENTED = 501,
        
        SMLW_ST_BADGATEWAY = 502,
        
        SMLW_ST_SERVICEUNAVAILABLE = 503,
        
        SMLW_ST_GATEWAYTIMEOUT = 504,
        
        SMLW_ST_DTDVERSIONNOTSUPPORTED = 505,
        
        SMLW_ST_PROCESSINGERROR = 506,
        
        SMLW_ST_ATOMICFAILED = 507,
        
        SMLW_ST_REFRESHREQUIRED = 508,
        
        SMLW_ST_DATASTOREFAILURE = 510,
        
        SMLW_ST_SERVERFAILURE = 511,
        
        SMLW_ST_SYNCHRONIZATIONFAILED = 512,
        
        SMLW_ST_PROTOCOLVERSIONNOTSUPPORTED = 513,
    }
    
    /// <summary>
    /// The values start at 1, so default(SMLSyncType) is 0 and matches none of the seven names.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("39CF39F4-5619-4221-A3A5-26CF70A606AC")]
    public enum SMLSyncType {
        
        SMLW_SYT_TWOWAY = 1,
        
        SMLW_SYT_SLOW_TWOWAY = 2,
        
        SMLW_SYT_ONEWAY_FROM_CLIENT_ONLY = 3,
        
        SMLW_SYT_REFRESH_FROM_CLIENT_ONLY = 4,
        
        SMLW_SYT_ONEWAY_FROM_SERVER_ONLY = 5,
        
        SMLW_SYT_REFRESH_FROM_SERVER_ONLY = 6,
        
        SMLW_SYT_SERVER_ALERTED = 7,
    }
    
    /// <summary>
    /// The four levels run from 0 through 3, and BODY at 0 is the default.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("EB93913C-D5B1-4C10-95C0-A8FF38595484")]
    public enum SMLWClearLevel {
        
        SMLW_CL_BODY = 0,
        
        SMLW_CL_HEADER = 1,
        
        SMLW_CL_CREDENTIALS = 2,
        
        SMLW_CL_ALL = 3,
    }
    
    /// <summary>
    /// SMLW_XML at 0 is the default encoding, and SMLW_WBXML is the only other value.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("872C26BB-6D51-47C4-ABC0-2CA4E0D40875")]
    public enum XMLEncodingType {
        
        SMLW_XML = 0,
        
        SMLW_WBXML = 1,
    }
    
    /// <summary>
    /// Unlike the enums above, this one has no Guid attribute. Its values run from 0 through 3.
    /// </summary>
    public enum __MIDL___MIDL_itf_NclSMLWrap_0119_0001 {
        
        SLConn_Type_PHONET = 0,
        
        SLConn_Type_OBEX = 1,
        
        SLConn_Type_SYNCML = 2,
        
        SLConn_Type_FT = 3,
    }
    
    /// <summary>
    /// The numbering differs from the SLConn_Type_* enum above: OBEX is 1 there but 2 here, and
    /// PHONET is 0 there but 3 here. Casting a value from one enum to the other therefore changes
    /// its meaning.
    /// </summary>
    public enum __MIDL___MIDL_itf_NclSMLWrap_0119_0002 {
        
        SLConn_Serv_SYNCML = 0,
        
        SLConn_Serv_FT = 1,
        
        SLConn_Serv_OBEX = 2,
        
        SLConn_Serv_PHONET = 3,
        
        SLConn_Serv_CAPABILITY = 4,
        
        SLConn_Serv_PCD = 5,
    }
    
    /// <summary>
    /// Only NOX at 0 has a distinct name. New1 through New4 follow as 1 through 4.
    /// </summary>
    public enum __MIDL___MIDL_itf_NclSMLWrap_0119_0003 {
        
        SLConn_Server_NOX = 0,
        
        SLConn_Server_New1 = 1,
        
        SLConn_Server_New2 = 2,
        
        SLConn_Server_New3 = 3,
        
        SLConn_Server_New4 = 4,
    }
}
