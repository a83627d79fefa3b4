/*
 * Declares the managed face of a COM Messenger application object and the constant sets its calls
 * take and report. MessengerAppClass has no managed code: every member is an extern InternalCall
 * stub. Constructing it asks the runtime to create the COM class by its GUID. Each call is then
 * forwarded across the COM boundary, with strings marshalled as BSTRs and object arguments as
 * VARIANTs. The enums give callers typed arguments (options page, URL kind, phone property) and
 * the integer states, flags and status codes to compare results against. Nothing is cached on the
 * managed side; all state lives in the COM object.
 */
namespace Messenger {
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    /// <summary>
    /// ComImport with the GUID below makes new MessengerAppClass() create the COM class with that
    /// GUID, and the extern members forward to that instance. ClassInterfaceType.None means no
    /// class interface is generated, so COM clients see only the interfaces listed on the class.
    /// </summary>
    [ComImport()]
    [GuidAttribute("FB7199AB-79BF-11D2-8D94-0000F875C541")]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FAppObject | TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FPreDeclId)]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    public class MessengerAppClass : IMessengerApp3, MessengerApp, IMessengerApp {   
        /// <summary>
        /// Same operation as the explicit IMessengerApp.Quit stub; which stub runs depends only on
        /// the static type of the reference used to call it.
        /// </summary>
        [DispIdAttribute(100)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Quit();

        [DispIdAttribute(200)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void LaunchLogonUI();

        /// <summary>
        /// The parameter shares its enum type's name, so inside the signature the identifier means
        /// the parameter; the enum crosses as its int value, e.g. 1 for MOPTDLG_PRIVACY_PAGE.
        /// </summary>
        [DispIdAttribute(201)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void LaunchOptionsUI([In()] MOPTDLGPAGE MOPTDLGPAGE);

        [DispIdAttribute(202)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void LaunchAddContactUI([In()] [MarshalAs(UnmanagedType.BStr)] string bstrEMail);

        /// <summary>
        /// First and last name are required BSTRs. City, state and country are [Optional] objects
        /// marshalled as VARIANTs, so callers may leave them out or pass a string boxed in the
        /// object.
        /// </summary>
        [DispIdAttribute(203)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void LaunchFindContactUI([In()] [MarshalAs(UnmanagedType.BStr)] string bstrFirstName, [In()] [MarshalAs(UnmanagedType.BStr)] string bstrLastName, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object vbstrCity, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object vbstrState, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object vbstrCountry);

        /// <summary>
        /// vUser crosses as a VARIANT, so any value the COM side accepts for a user can be passed.
        /// The returned interface pointer comes back wrapped in a runtime callable wrapper that the
        /// caller then holds.
        /// </summary>
        [DispIdAttribute(210)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IMessengerIMWindow LaunchIMUI([In()] [MarshalAs(UnmanagedType.Struct)] object vUser);

        [DispIdAttribute(222)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void AutoLogon();

        /// <summary>
        /// SpecialName and the set_ prefix give this the shape of a property setter, but it is
        /// declared as a plain four-argument method. The IMessengerApp indexer takes the same user,
        /// password and service as indexes plus a single int value instead of the bool.
        /// </summary>
        [DispIdAttribute(1610743839)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        public virtual extern void set_CachedPassword([In()] [MarshalAs(UnmanagedType.BStr)] string bstrUser, [In()] [MarshalAs(UnmanagedType.BStr)] string bstrPassword, [In()] [MarshalAs(UnmanagedType.Interface)] IMsgrService pService, [In()] bool p3);

        /// <summary>
        /// muType selects one of the MURLTYPE values; vbstrAdditionalInfo is an optional VARIANT
        /// that callers may omit.
        /// </summary>
        [DispIdAttribute(223)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void RequestURLPost([In()] MURLTYPE muType, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object vbstrAdditionalInfo);

        /// <summary>
        /// ePhoneNumber is an MUSERPROPERTY, whose HOME, WORK and MOBILE phone values are 0, 1 and
        /// 2.
        /// </summary>
        [DispIdAttribute(225)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void LaunchPhoneUI([In()] [MarshalAs(UnmanagedType.Struct)] object vUser, [In()] MUSERPROPERTY ePhoneNumber);

        /// <summary>
        /// The parent window handle is taken as a 32-bit int, the same type the HWND property
        /// returns.
        /// </summary>
        [DispIdAttribute(226)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void LaunchAudioTuningWizard([In()] int hwndParent);

        /// <summary>
        /// Takes and returns the same types as LaunchIMUI: a VARIANT user and an IMessengerIMWindow
        /// wrapper.
        /// </summary>
        [DispIdAttribute(227)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IMessengerIMWindow LaunchPagerUI([In()] [MarshalAs(UnmanagedType.Struct)] object vUser);

        /// <summary>
        /// Returned as IDispatch, so in C# the result is a plain object, used through late binding
        /// or cast to a known interface.
        /// </summary>
        extern object IMessengerApp.Application {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.IDispatch)]
            get;
        }

        extern object IMessengerApp.Parent {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.IDispatch)]
            get;
        }

        [MethodImpl(MethodImplOptions.InternalCall)]
        extern void IMessengerApp.Quit();

        /// <summary>
        /// Name, FullName and Path are read-only BSTR properties with no setter, so assigning them
        /// does not compile.
        /// </summary>
        extern string IMessengerApp.Name {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }

        extern string IMessengerApp.FullName {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }

        extern string IMessengerApp.Path {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }

        [MethodImpl(MethodImplOptions.InternalCall)]
        extern void IMessengerApp.LaunchLogonUI();

        [MethodImpl(MethodImplOptions.InternalCall)]
        extern void IMessengerApp.LaunchOptionsUI([In()] MOPTDLGPAGE MOPTDLGPAGE);

        [MethodImpl(MethodImplOptions.InternalCall)]
        extern void IMessengerApp.LaunchAddContactUI([In()] [MarshalAs(UnmanagedType.BStr)] string bstrEMail);

        [MethodImpl(MethodImplOptions.InternalCall)]
        extern void IMessengerApp.LaunchFindContactUI([In()] [MarshalAs(UnmanagedType.BStr)] string bstrFirstName, [In()] [MarshalAs(UnmanagedType.BStr)] string bstrLastName, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object vbstrCity, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object vbstrState, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object vbstrCountry);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        extern IMessengerIMWindow IMessengerApp.LaunchIMUI([In()] [MarshalAs(UnmanagedType.Struct)] object vUser);

        /// <summary>
        /// Returns the window collection as an interface wrapper; it is a get-only accessor with no
        /// setter.
        /// </summary>
        extern IMessengerIMWindows IMessengerApp.IMWindows {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        /// <summary>
        /// Each boolean property has a getter and an [In] setter, so an assignment sends the value
        /// to the COM object with nothing copied back.
        /// </summary>
        extern bool IMessengerApp.ToolBar {
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In()]
            set;
        }

        extern bool IMessengerApp.StatusBar {
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In()]
            set;
        }

        extern string IMessengerApp.StatusText {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }

        /// <summary>
        /// A read-only int, in the same form that LaunchAudioTuningWizard takes for its parent
        /// window.
        /// </summary>
        extern int IMessengerApp.HWND {
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }

        /// <summary>
        /// Left, Top, Width and Height are separate get/set pairs, so moving and resizing takes one
        /// cross-COM call per property.
        /// </summary>
        extern int IMessengerApp.Left {
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In()]
            set;
        }

        extern int IMessengerApp.Top {
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In()]
            set;
        }

        extern int IMessengerApp.Width {
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In()]
            set;
        }

        extern int IMessengerApp.Height {
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In()]
            set;
        }

        extern bool IMessengerApp.Visible {
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In()]
            set;
        }

        [MethodImpl(MethodImplOptions.InternalCall)]
        extern void IMessengerApp.AutoLogon();

        /// <summary>
        /// A setter-only indexer with three index parameters. Writing app[user, password, service]
        /// = n through an IMessengerApp reference sends all four values in one call; the value
        /// cannot be read back.
        /// </summary>
        extern int IMessengerApp.this[[In()] [MarshalAs(UnmanagedType.BStr)] string bstrUser, [In()] [MarshalAs(UnmanagedType.BStr)] string bstrPassword, [In()] [MarshalAs(UnmanagedType.Interface)] IMsgrService pService] {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In()]
            set;
        }

        [MethodImpl(MethodImplOptions.InternalCall)]
        extern void IMessengerApp.RequestURLPost([In()] MURLTYPE muType, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object vbstrAdditionalInfo);

        extern bool IMessengerApp.TaskbarIcon {
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In()]
            set;
        }
    }
    
    /// <summary>
    /// Numbered independently of MPROXYTYPE: 1 is DIRECT here but SOCKS4 there, so values must not
    /// be cast from one enum to the other.
    /// </summary>
    public enum MCONNECTIONTYPE {
        
        MCONNECTIONTYPE_DISCONNECTED = 0,
        
        MCONNECTIONTYPE_DIRECT = 1,
        
        MCONNECTIONTYPE_BROWSER_PROXY = 2,
        
        MCONNECTIONTYPE_HTTP_PROXY = 3,
        
        MCONNECTIONTYPE_SOCKS_PROXY = 4,
    }
    
    /// <summary>
    /// Each value is a single bit starting at 4, so states combine with | and are tested with
    /// &amp;; e.g. 4 | 32 = 36 holds both SENDING and CONNECTED.
    /// </summary>
    public enum MFILETRANSFER_FLAGS {
        
        MFTF_SENDING = 4,
        
        MFTF_RECEIVING = 8,
        
        MFTF_CONNECTING = 16,
        
        MFTF_CONNECTED = 32,
        
        MFTF_DISCONNECTED = 64,
    }
    
    /// <summary>
    /// MFT_SAVE_PASSWORD is 0, so (f &amp; MFT_SAVE_PASSWORD) is always 0 and cannot detect it;
    /// test that DONT_SAVE_PASSWORD (1) is absent instead. OVERWRITE_EXISTING (2) is a separate bit
    /// that can be combined with either.
    /// </summary>
    public enum MFIRSTTIME_FLAGS {
        
        MFT_SAVE_PASSWORD = 0,
        
        MFT_DONT_SAVE_PASSWORD = 1,
        
        MFT_OVERWRITE_EXISTING = 2,
    }
    
    public enum MFOLDER {
        
        MFOLDER_INBOX = 0,
        
        MFOLDER_ALL_OTHER_FOLDERS = 1,
    }
    
    /// <summary>
    /// MIF_NONE is 0 and the rest are the bits 1, 4 and 8, with 2 unassigned; e.g. REQUEST_IP |
    /// PROVIDE_IP = 12.
    /// </summary>
    public enum MINVITE_FLAGS {
        
        MIF_NONE = 0,
        
        MIF_REQUEST_LAUNCH = 1,
        
        MIF_REQUEST_IP = 4,
        
        MIF_PROVIDE_IP = 8,
    }
    
    public enum MLIST {
        
        MLIST_CONTACT = 0,
        
        MLIST_ALLOW = 1,
        
        MLIST_BLOCK = 2,
        
        MLIST_REVERSE = 3,
    }
    
    /// <summary>
    /// Ordinal option keys running from 0 to 16 without gaps. Server and port keys come separately
    /// for each proxy kind, and the idle threshold's cap is MLOPT_MAX_IDLE_THRESHOLD in
    /// MLOCALOPTION_LIMITS.
    /// </summary>
    public enum MLOCALOPTION {
        
        MLOPT_PROXY_STATE = 0,
        
        MLOPT_PROXY_TYPE = 1,
        
        MLOPT_SOCKS4_SERVER = 2,
        
        MLOPT_SOCKS5_SERVER = 3,
        
        MLOPT_HTTPS_SERVER = 4,
        
        MLOPT_SOCKS4_PORT = 5,
        
        MLOPT_SOCKS5_PORT = 6,
        
        MLOPT_HTTPS_PORT = 7,
        
        MLOPT_SOCKS5_USERNAME = 8,
        
        MLOPT_SOCKS5_PASSWORD = 9,
        
        MLOPT_SERVER_NAME = 10,
        
        MLOPT_ENABLE_IDLE_DETECT = 11,
        
        MLOPT_IDLE_THRESHOLD = 12,
        
        MLOPT_IDLE_DETECTABLE = 13,
        
        MLOPT_SS_DETECTABLE = 14,
        
        MLOPT_HTTP_SERVER = 15,
        
        MLOPT_HTTP_PORT = 16,
    }
    
    /// <summary>
    /// Two members share the value 255, so converting 255 back to a name (e.g. ToString) may give
    /// either one. 65535 is the largest number an unsigned 16-bit port can hold.
    /// </summary>
    public enum MLOCALOPTION_LIMITS {
        
        MLOPT_MAX_SERVICE_STRING = 255,
        
        MLOPT_MAX_PROXY_STRING = 255,
        
        MLOPT_MAX_PORT_NUMBER = 65535,
        
        MLOPT_MAX_IDLE_THRESHOLD = 999,
    }
    
    public enum MMSGPRIVACY {
        
        MMSGPRIVACY_BLOCK_LIST_EXCLUDED = 0,
        
        MMSGPRIVACY_ALLOW_LIST_ONLY = 1,
    }
    
    public enum MMSGTYPE {
        
        MMSGTYPE_NO_RESULT = 0,
        
        MMSGTYPE_ERRORS_ONLY = 1,
        
        MMSGTYPE_ALL_RESULTS = 2,
    }
    
    public enum MOPTDLGPAGE {
        
        MOPTDLG_GENERAL_PAGE = 0,
        
        MOPTDLG_PRIVACY_PAGE = 1,
        
        MOPTDLG_EXCHANGE_PAGE = 2,
        
        MOPTDLG_ACCOUNTS_PAGE = 3,
        
        MOPTDLG_CONNECTION_PAGE = 4,
        
        MOPTDLG_PREFERENCES_PAGE = 5,
        
        MOPTDLG_SERVICES_PAGE = 6,
        
        MOPTDLG_PHONE_PAGE = 7,
    }
    
    public enum MPFLFIELD {
        
        MPFLFIELD_COUNTRY = 0,
        
        MPFLFIELD_POSTALCODE = 1,
        
        MPFLFIELD_LANG_PREFERENCE = 2,
        
        MPFLFIELD_GENDER = 3,
        
        MPFLFIELD_PREFERRED_EMAIL = 4,
        
        MPFLFIELD_NICKNAME = 5,
        
        MPFLFIELD_ACCESSIBILITY = 6,
        
        MPFLFIELD_WALLET = 7,
        
        MPFLFIELD_DIRECTORY = 8,
        
        MPFLFIELD_INETACCESS = 9,
    }
    
    public enum MPROMPT {
        
        MPROMPT_YES_IF_NOT_ALLOWED_OR_BLOCKED = 0,
        
        MPROMPT_NO_ADD_TO_ALLOW = 1,
    }
    
    /// <summary>
    /// 0 means no proxy. Unlike MCONNECTIONTYPE, this enum has no value for a direct or
    /// browser-proxy connection.
    /// </summary>
    public enum MPROXYTYPE {
        
        MPROXYTYPE_NO_PROXY = 0,
        
        MPROXYTYPE_SOCKS4 = 1,
        
        MPROXYTYPE_SOCKS5 = 2,
        
        MPROXYTYPE_HTTPS = 3,
        
        MPROXYTYPE_HTTP = 4,
    }
    
    /// <summary>
    /// Eleven single-bit values from 1 to 1024 with none skipped, so any combination fits in 0 to
    /// 2047; e.g. PRIMARY | MULTI_IM = 5.
    /// </summary>
    public enum MSERVICE_FLAGS {
        
        MSF_PRIMARY = 1,
        
        MSF_APP_INVITE = 2,
        
        MSF_MULTI_IM = 4,
        
        MSF_BLOCKING = 8,
        
        MSF_UNAME_IN_EMAIL_FMT = 16,
        
        MSF_LOCAL_LISTS = 32,
        
        MSF_FIND_USER = 64,
        
        MSF_INVITE_MAIL = 128,
        
        MSF_INTERNET = 256,
        
        MSF_NO_ALLOW_LIST = 512,
        
        MSF_PAGING = 1024,
    }

    /// <summary>
    /// HRESULT-style codes. The E_ values are negative, meaning the severity bit is set, so they
    /// count as failures; the S_ values and S_OK are zero or positive and count as successes. The
    /// E_ values climb by one from -2130705663 but skip some numbers (e.g. -2130705633 between
    /// NOT_LOGGED_ON and NOT_PRIMARY_SERVICE), so match codes by name, not by computing offsets.
    /// </summary>
    public enum MSGRConstants {
        
        MSGR_E_CONNECT = -2130705663,
        
        MSGR_E_INVALID_SERVER_NAME = -2130705662,
        
        MSGR_E_INVALID_PASSWORD = -2130705661,
        
        MSGR_E_ALREADY_LOGGED_ON = -2130705660,
        
        MSGR_E_SERVER_VERSION = -2130705659,
        
        MSGR_E_LOGON_TIMEOUT = -2130705658,
        
        MSGR_E_LIST_FULL = -2130705657,
        
        MSGR_E_AI_REJECT = -2130705656,
        
        MSGR_E_AI_REJECT_NOT_INST = -2130705655,
        
        MSGR_E_USER_NOT_FOUND = -2130705654,
        
        MSGR_E_ALREADY_IN_LIST = -2130705653,
        
        MSGR_E_DISCONNECTED = -2130705652,
        
        MSGR_E_UNEXPECTED = -2130705651,
        
        MSGR_E_SERVER_TOO_BUSY = -2130705650,
        
        MSGR_E_INVALID_AUTH_PACKAGES = -2130705649,
        
        MSGR_E_NEWER_CLIENT_AVAILABLE = -2130705648,
        
        MSGR_E_AI_TIMEOUT = -2130705647,
        
        MSGR_E_CANCEL = -2130705646,
        
        MSGR_E_TOO_MANY_MATCHES = -2130705645,
        
        MSGR_E_SERVER_UNAVAILABLE = -2130705644,
        
        MSGR_E_LOGON_UI_ACTIVE = -2130705643,
        
        MSGR_E_OPTION_UI_ACTIVE = -2130705642,
        
        MSGR_E_CONTACT_UI_ACTIVE = -2130705641,
        
        MSGR_E_PRIMARY_SERVICE_NOT_LOGGED_ON = -2130705640,
        
        MSGR_E_LOGGED_ON = -2130705639,
        
        MSGR_E_CONNECT_PROXY = -2130705638,
        
        MSGR_E_PROXY_AUTH = -2130705637,
        
        MSGR_E_PROXY_AUTH_TYPE = -2130705636,
        
        MSGR_E_INVALID_PROXY_NAME = -2130705635,
        
        MSGR_E_NOT_LOGGED_ON = -2130705634,
        
        MSGR_E_NOT_PRIMARY_SERVICE = -2130705632,
        
        MSGR_E_TOO_MANY_SESSIONS = -2130705631,
        
        MSGR_E_TOO_MANY_MESSAGES = -2130705630,
        
        MSGR_E_REMOTE_LOGIN = -2130705629,
        
        MSGR_E_INVALID_FRIENDLY_NAME = -2130705628,
        
        MSGR_E_SESSION_FULL = -2130705627,
        
        MSGR_E_NOT_ALLOWING_NEW_USERS = -2130705626,
        
        MSGR_E_INVALID_DOMAIN = -2130705625,
        
        MSGR_E_TCP_ERROR = -2130705624,
        
        MSGR_E_SESSION_TIMEOUT = -2130705623,
        
        MSGR_E_MULTIPOINT_SESSION_BEGIN_TIMEOUT = -2130705622,
        
        MSGR_E_MULTIPOINT_SESSION_END_TIMEOUT = -2130705621,
        
        MSGR_E_REVERSE_LIST_FULL = -2130705620,
        
        MSGR_E_SERVER_ERROR = -2130705619,
        
        MSGR_E_SYSTEM_CONFIG = -2130705618,
        
        MSGR_E_NO_DIRECTORY = -2130705617,
        
        MSGR_E_RETRY_SET = -2130705616,
        
        MSGR_E_CHILD_WITHOUT_CONSENT = -2130705615,
        
        MSGR_E_USER_CANCELLED = -2130705614,
        
        MSGR_E_CANCEL_BEFORE_CONNECT = -2130705613,
        
        MSGR_E_VOICE_IM_TIMEOUT = -2130705612,
        
        MSGR_E_NOT_ACCEPTING_PAGES = -2130705611,
        
        MSGR_E_EMAIL_PASSPORT_NOT_VALIDATED = -2130705610,
        
        MSGR_E_AUDIO_UI_ACTIVE = -2130705609,
        
        MSGR_E_NO_HARDWARE = -2130705608,
        
        MSGR_E_PAGING_UNAVAILABLE = -2130705607,
        
        MSGR_E_PHONE_INVALID_NUMBER = -2130705606,
        
        MSGR_E_PHONE_NO_FUNDS = -2130705605,
        
        MSGR_E_VOICE_NO_ANSWER = -2130705604,
        
        MSGR_E_VOICE_WAVEIN_DEVICE = -2130705603,
        
        MSGR_E_FT_TIMEOUT = -2130705602,
        
        MSGR_E_MESSAGE_TOO_LONG = -2130705601,
        
        MSGR_E_VOICE_FIREWALL = -2130705600,
        
        MSGR_E_VOICE_NETCONN = -2130705599,
        
        MSGR_E_PHONE_CIRCUITS_BUSY = -2130705598,
        
        MSGR_E_SERVER_PROTOCOL = -2130705597,
        
        MSGR_E_UNAVAILABLE_VIA_HTTP = -2130705596,
        
        MSGR_E_PHONE_INVALID_PIN = -2130705595,
        
        MSGR_E_PHONE_PINPROCEED_TIMEOUT = -2130705594,
        
        MSGR_E_SERVER_SHUTDOWN = -2130705593,
        
        MSGR_E_CLIENT_DISALLOWED = -2130705592,
        
        MSGR_E_PHONE_CALL_NOT_COMPLETE = -2130705591,
        
        MSGR_E_GROUPS_NOT_ENABLED = -2130705590,
        
        MSGR_E_GROUP_ALREADY_EXISTS = -2130705589,
        
        MSGR_E_TOO_MANY_GROUPS = -2130705588,
        
        MSGR_E_GROUP_DOES_NOT_EXIST = -2130705587,
        
        MSGR_E_USER_NOT_GROUP_MEMBER = -2130705586,
        
        MSGR_E_GROUP_NAME_TOO_LONG = -2130705585,
        
        MSGR_E_GROUP_NOT_EMPTY = -2130705584,
        
        MSGR_E_BAD_GROUP_NAME = -2130705583,
        
        MSGR_E_PHONESERVICE_UNAVAILABLE = -2130705582,
        
        MSGR_E_CANNOT_RENAME = -2130705581,
        
        MSGR_E_CANNOT_DELETE = -2130705580,
        
        MSGR_E_INVALID_SERVICE = -2130705579,
        
        MSGR_E_POLICY_RESTRICTED = -2130705578,
        
        MSGR_E_BUSY = -2130705577,
        
        MSGR_E_SESSION_RESTRICTED = -2130705576,
        
        MSGR_E_MANAGED_USER_INVALID_CVR = -2130705575,
        
        MSGR_E_RESTRICTED_USER = -2130705574,
        
        MSGR_E_PROXY_AUTH_REQUIRED = -2130705573,
        
        MSGR_E_PROXY_REALM_MISMATCH = -2130705572,
        
        MSGR_E_PROXY_PASSWORD_INCORRECT = -2130705571,
        
        MSGR_E_RESTRICTED_USER_LOGON_RESTRICED = -2130705569,
        
        MSGR_E_IE_OFFLINE = -2130705566,
        
        MSGR_E_IE_CANT_CONNECT = -2130705565,
        
        /// <summary>
        /// Success codes run from 16777985 to 16777990. A caller that only checks for failure
        /// (value &lt; 0) treats these as success, so code that needs the exact outcome compares
        /// the value itself. The group-exists case exists both here as a success and above as a
        /// failure.
        /// </summary>
        MSGR_S_ALREADY_IN_THE_MODE = 16777985,
        
        MSGR_S_TRANSFER_SEND_BEGUN = 16777986,
        
        MSGR_S_TRANSFER_SEND_FINISHED = 16777987,
        
        MSGR_S_TRANSFER_RECEIVE_BEGUN = 16777988,
        
        MSGR_S_TRANSFER_RECEIVE_FINISHED = 16777989,
        
        MSGR_S_GROUP_ALREADY_EXISTS = 16777990,
        
        /// <summary>
        /// Lies far below the Messenger run above (-2147467259 against roughly -2130705600), so a
        /// range check over the Messenger codes will not include it.
        /// </summary>
        MSGR_E_FAIL = -2147467259,
        
        MSGR_S_OK = 0,
    }
    
    /// <summary>
    /// Not plain ordinals. Every value from ONLINE (2) to OUT_TO_LUNCH (66) has the 2 bit set, e.g.
    /// BUSY 10 = 8 + 2, while UNKNOWN 0 and OFFLINE 1 do not. The LOCAL_ values are multiples of
    /// 256, and SYNCHRONIZING 768 = 256 + 512, so compare them with == rather than testing single
    /// bits.
    /// </summary>
    public enum MSTATE {
        
        MSTATE_UNKNOWN = 0,
        
        MSTATE_OFFLINE = 1,
        
        MSTATE_ONLINE = 2,
        
        MSTATE_INVISIBLE = 6,
        
        MSTATE_BUSY = 10,
        
        MSTATE_BE_RIGHT_BACK = 14,
        
        MSTATE_IDLE = 18,
        
        MSTATE_AWAY = 34,
        
        MSTATE_ON_THE_PHONE = 50,
        
        MSTATE_OUT_TO_LUNCH = 66,
        
        MSTATE_LOCAL_FINDING_SERVER = 256,
        
        MSTATE_LOCAL_CONNECTING_TO_SERVER = 512,
        
        MSTATE_LOCAL_SYNCHRONIZING_WITH_SERVER = 768,
        
        MSTATE_LOCAL_DISCONNECTING_FROM_SERVER = 1024,
    }
    
    public enum MSVCSTATUS {
        
        MSS_LOGGED_ON = 0,
        
        MSS_NOT_LOGGED_ON = 1,
        
        MSS_LOGGING_ON = 2,
        
        MSS_LOGGING_OFF = 3,
    }
    
    /// <summary>
    /// Single bits 1 to 8 that can be combined, e.g. MANDATORY | BRANDED = 6.
    /// </summary>
    public enum MUPDATE_FLAGS {
        
        MUPDATE_OPTIONAL = 1,
        
        MUPDATE_MANDATORY = 2,
        
        MUPDATE_BRANDED = 4,
        
        MUPDATE_BGDLCOMPLETE = 8,
    }
    
    public enum MURLTYPE {
        
        MURLTYPE_CHANGE_PASSWORD = 0,
        
        MURLTYPE_CHANGE_INFO = 1,
        
        MURLTYPE_COMPOSE_EMAIL = 2,
        
        MURLTYPE_GO_TO_EMAIL_INBOX = 3,
        
        MURLTYPE_GO_TO_EMAIL_FOLDERS = 4,
        
        MURLTYPE_MOBILE_SIGNUP = 5,
        
        MURLTYPE_CHANGE_MOBILE_INFO = 6,
        
        MURLTYPE_CHANGE_PROFILE = 7,
        
        MURLTYPE_CHAT = 8,
        
        MURLTYPE_POST_URL_REQUEST = 9,
        
        MURLTYPE_ADDRESS_BOOK = 10,
        
        MURLTYPE_ADVANCED_SEARCH = 11,
        
        MURLTYPE_SEARCH_BY_INTEREST = 12,
        
        /// <summary>
        /// One past the last URL kind (12), so it serves as a count or loop bound rather than a URL
        /// to request.
        /// </summary>
        MURLTYPE_MAX_NUM_URL = 13,
    }
    
    public enum MUSERPROPERTY {
        
        /// <summary>
        /// -1 lies outside the 0 to 6 range of real properties, so a lookup can return it to signal
        /// that no property matched.
        /// </summary>
        MUSERPROP_INVALID_PROPERTY = -1,
        
        MUSERPROP_HOME_PHONE_NUMBER = 0,
        
        MUSERPROP_WORK_PHONE_NUMBER = 1,
        
        MUSERPROP_MOBILE_PHONE_NUMBER = 2,
        
        MUSERPROP_PAGES_ALLOWED = 3,
        
        /// <summary>
        /// Shares the value 4 with MUSERPROP_PAGES_ENABLED, so the two cannot be told apart by
        /// value, and converting 4 back to a name may give either one.
        /// </summary>
        MUSERPROP_NUMBER_OF_PUBLIC_PROPERTIES = 4,
        
        MUSERPROP_PAGES_ENABLED = 4,
        
        MUSERPROP_MOBILE_ONLINE = 5,
        
        MUSERPROP_MSN8_USER = 6,
        
        /// <summary>
        /// One past MUSERPROP_MSN8_USER (6), so it gives the property count for loops over 0 to 6.
        /// </summary>
        MUSERPROP_NUMBER_OF_PROPERTIES = 7,
    }
}
