/*
 * Declares integer enumerations with no logic. They name call modes, call and DTMF states, release
 * causes and GSM supplementary-service codes, and every member has an explicit number. Each enum
 * carries a fixed GuidAttribute, so when the assembly is exposed to COM each type keeps the same
 * identity in the type library. Nothing here holds state or calls anything. The types are a shared
 * vocabulary whose numbers must stay as written, because callers and any COM clients exchange the
 * raw integers, not the names.
 */
namespace BradeVio
{
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// The modes run 0 to 15 with no gaps, and 0 (NONE) is the value any uninitialized CallMode
    /// field or variable takes.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("070B12A0-D399-4649-ABF9-C374E05BA5DA")]
    public enum CallMode
    {
        CA_CALL_MODE_NONE = 0,
        CA_CALL_MODE_EMERGENCY = 1,
        CA_CALL_MODE_SPEECH = 2,
        CA_CALL_MODE_DATA = 3,
        CA_CALL_MODE_FAX = 4,
        CA_CALL_DAMPS_MODE_ANALOGDATA = 5,
        CA_CALL_DAMPS_MODE_DATA_DIRECT = 6,
        CA_CALL_GSM_MODE_ALT_SPEECH_FAX = 7,
        CA_CALL_GSM_MODE_ALT_FAX_SPEECH = 8,
        CA_CALL_GSM_MODE_ALS_LINE_2 = 9,
        CA_CALL_GSM_MODE_ALT_SPEECH_DATA = 10,
        CA_CALL_GSM_MODE_ALT_DATA_SPEECH = 11,
        CA_CALL_GSM_MODE_SPEECH_THEN_DATA = 12,
        CA_CALL_GSM_MODE_UNDEFINED = 13,
        CA_CALL_GSM_MODE_SIM = 14,
        /// <summary>
        /// The prefixed groups interleave rather than forming one band per prefix: DAMPS members
        /// sit at 5, 6 and 15, and GSM members fill 7 to 14 between them.
        /// </summary>
        CA_CALL_DAMPS_MODE_NO_CALL = 15,
    }
    
    /// <summary>
    /// The values 1, 2, 4 and 128 are single bits, so they can be ORed into one number. The type
    /// has no FlagsAttribute, so a combination such as 1 | 128 = 129 matches no member.
    /// Enum.IsDefined returns false for it and ToString gives "129", so test for a member with a
    /// bitwise AND, not with equality or a switch.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("6EB3F18C-8939-4187-B1DE-43A4B2C03899")]
    public enum CallModeInfo
    {
        CA_CALL_NULL = 0,
        CA_CALL_MODE_ORIGINATOR = 1,
        CA_CALL_GSM_NETWORK_INIT_MO_CALL = 2,
        CA_CALL_ORIGINATOR_CALLING_CARD = 4,
        /// <summary>
        /// The jump from 4 to 128 leaves the bits worth 8, 16, 32 and 64 unnamed.
        /// </summary>
        CA_CALL_GSM_MODE_SIM_CALL = 128,
    }
    
    /// <summary>
    /// A two-state value. INACTIVE is 0, so a default-initialized CallServerStatus reads as
    /// inactive.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("35C212CF-DCFC-4336-B2C9-4D288E9413D1")]
    public enum CallServerStatus
    {
        CA_CALL_SERVER_STATUS_INACTIVE = 0,
        CA_CALL_SERVER_STATUS_ACTIVE = 1,
    }
    
    /// <summary>
    /// The states run 0 to 16 with no gaps, and IDLE (0) is the default. The numeric order is only
    /// declaration order; nothing here enforces which state may follow which.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("64898C28-35A9-408A-8C57-6CF3258EE284")]
    public enum CallStatus
    {
        CA_CALL_STATUS_IDLE = 0,
        CA_CALL_STATUS_CREATE = 1,
        CA_CALL_STATUS_COMING = 2,
        CA_CALL_STATUS_PROCEEDING = 3,
        CA_CALL_STATUS_MO_ALERTING = 4,
        CA_CALL_STATUS_MT_ALERTING = 5,
        CA_CALL_STATUS_WAITING = 6,
        CA_CALL_STATUS_ANSWERED = 7,
        CA_CALL_STATUS_ACTIVE = 8,
        CA_CALL_STATUS_MO_RELEASE = 9,
        CA_CALL_STATUS_MT_RELEASE = 10,
        CA_CALL_STATUS_HOLD_INITIATED = 11,
        CA_CALL_STATUS_HOLD = 12,
        CA_CALL_STATUS_RETRIEVE_INITIATED = 13,
        CA_CALL_STATUS_RECONNECT_PENDING = 14,
        CA_CALL_STATUS_TERMINATED = 15,
        /// <summary>
        /// SWAP_INITIATED is 16, after TERMINATED at 15. A range test such as status &gt;=
        /// CA_CALL_STATUS_TERMINATED therefore also matches a swap in progress.
        /// </summary>
        CA_CALL_STATUS_SWAP_INITIATED = 16,
    }
    
    /// <summary>
    /// The name prefixes split the causes into numeric bands: 0–27 and 50–66 unprefixed, 100–105
    /// DAMPS, 200–247 GSM causes and 300–305 GSM SIM conditions. A number in a gap, such as 28 or
    /// 150, casts to Cause without error but matches no member: Enum.IsDefined returns false and
    /// ToString gives the digits.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("13C05D55-856D-4B33-B02B-2123F8883A30")]
    public enum Cause
    {
        CA_CALL_CAUSE_UNKNOWN = 0,
        CA_CALL_CAUSE_NO_CALL = 1,
        CA_CALL_CAUSE_TIMEOUT = 2,
        CA_CALL_CAUSE_RELEASE_BY_USER = 3,
        CA_CALL_CAUSE_BUSY_USER_REQUEST = 4,
        CA_CALL_CAUSE_ERROR_REQUEST = 5,
        CA_CALL_CAUSE_COST_LIMIT_REACHED = 6,
        CA_CALL_CAUSE_CALL_ACTIVE = 7,
        CA_CALL_CAUSE_NO_ACTIVE_CALL = 8,
        CA_CALL_CAUSE_INVALID_CALL_MODE = 9,
        CA_CALL_CAUSE_SIGNALING_FAILURE = 10,
        CA_CALL_CAUSE_TOO_LONG_ADDRESS = 11,
        CA_CALL_CAUSE_INVALID_ADDRESS = 12,
        CA_CALL_CAUSE_EMERGENCY = 13,
        CA_CALL_CAUSE_NO_TRAFFIC_CHANNEL = 14,
        CA_CALL_CAUSE_NO_COVERAGE = 15,
        CA_CALL_CAUSE_CODE_REQUIRED = 16,
        CA_CALL_CAUSE_NOT_ALLOWED = 17,
        CA_CALL_CAUSE_NO_DTMF = 18,
        CA_CALL_CAUSE_CHANNEL_LOSS = 19,
        CA_CALL_CAUSE_FDN_NOT_OK = 20,
        CA_CALL_CAUSE_USER_TERMINATED = 21,
        CA_CALL_CAUSE_BLACKLIST_BLOCKED = 22,
        CA_CALL_CAUSE_BLACKLIST_DELAYED = 23,
        CA_CALL_CAUSE_NUMBER_NOT_FOUND = 24,
        CA_CALL_CAUSE_NUMBER_CANNOT_REMOVE = 25,
        CA_CALL_CAUSE_EMERGENCY_FAILURE = 26,
        CA_CALL_CAUSE_CS_SUSPENDED = 27,
        /// <summary>
        /// The unprefixed causes resume at 50 after stopping at 27, so 28 through 49 are unused.
        /// </summary>
        CA_CALL_CAUSE_NO_DUAL_MODE_CALL = 50,
        CA_CALL_CAUSE_MODE_ALREADY_ACTIVE = 51,
        CA_CALL_CAUSE_NO_SIM = 52,
        CA_CALL_CAUSE_WRONG_TERMINAL_TYPE = 53,
        CA_CALL_CAUSE_INVALID_PARAMETER = 54,
        CA_CALL_CAUSE_UI_FAILURE = 55,
        CA_CALL_CAUSE_NO_HALF_RATE_SUPPORTED = 56,
        CA_CALL_CAUSE_CALL_IN_PROGRESS = 57,
        CA_CALL_CAUSE_NO_VALUE = 58,
        CA_CALL_CAUSE_NUMBER_BARRED = 59,
        CA_CALL_CAUSE_NETWORK_BUSY = 60,
        CA_CALL_CAUSE_NO_SERVICE = 61,
        CA_CALL_CAUSE_LOW_BATTERY = 62,
        CA_CALL_CAUSE_USER_POWER_OFF = 63,
        CA_CALL_CAUSE_CONNECTION_LOST = 64,
        CA_CALL_CAUSE_NETWORK_RELEASE = 65,
        CA_CALL_CAUSE_GPRS_PACKET_3_MODE_ACTIVE = 66,
        /// <summary>
        /// The DAMPS band holds only 100 to 105. A value from 106 to 199 falls in no named member.
        /// </summary>
        CA_CALL_DAMPS_CAUSE_NORMAL_RELEASE = 100,
        CA_CALL_DAMPS_CAUSE_USER_BUSY = 101,
        CA_CALL_DAMPS_CAUSE_INCOMPATIBLE_DEST = 102,
        CA_CALL_DAMPS_CAUSE_BS_RELEASE = 103,
        CA_CALL_DAMPS_CAUSE_ACCESS_FAILURE = 104,
        CA_CALL_DAMPS_CAUSE_CONNECTION_FAILURE = 105,
        /// <summary>
        /// The GSM causes run contiguously from 200 to 247, which makes 48 members.
        /// </summary>
        CA_CALL_GSM_CAUSE_UNASIGNED_NUMBER = 200,
        CA_CALL_GSM_CAUSE_NO_ROUTE = 201,
        CA_CALL_GSM_CAUSE_CH_UNACCEPTEBLE = 202,
        CA_CALL_GSM_CAUSE_OPER_BARRING = 203,
        CA_CALL_GSM_CAUSE_NORMAL = 204,
        CA_CALL_GSM_CAUSE_USER_BUSY = 205,
        CA_CALL_GSM_CAUSE_NO_USER_RESPONSE = 206,
        CA_CALL_GSM_CAUSE_ALERT_NO_ANSWER = 207,
        CA_CALL_GSM_CAUSE_CALL_REJECTED = 208,
        CA_CALL_GSM_CAUSE_NUMBER_CHANGED = 209,
        CA_CALL_GSM_CAUSE_NON_SELECT_CLEAR = 210,
        CA_CALL_GSM_CAUSE_DEST_OUT_OF_ORDER = 211,
        CA_CALL_GSM_CAUSE_INVALID_NUMBER = 212,
        CA_CALL_GSM_CAUSE_FACILITY_REJECTED = 213,
        CA_CALL_GSM_CAUSE_RESP_TO_STATUS = 214,
        CA_CALL_GSM_CAUSE_NORMAL_UNSPECIFIED = 215,
        CA_CALL_GSM_CAUSE_NO_CHANNEL = 216,
        CA_CALL_GSM_CAUSE_NETW_OUT_OF_ORDER = 217,
        CA_CALL_GSM_CAUSE_TEMPORARY_FAILURE = 218,
        CA_CALL_GSM_CAUSE_CONGESTION = 219,
        CA_CALL_GSM_CAUSE_ACCESS_INFO_DISC = 220,
        CA_CALL_GSM_CAUSE_CHANNEL_NA = 221,
        CA_CALL_GSM_CAUSE_RESOURCES_NA = 222,
        CA_CALL_GSM_CAUSE_QOS_NA = 223,
        CA_CALL_GSM_CAUSE_FACILITY_UNSUBS = 224,
        CA_CALL_GSM_CAUSE_COMING_BARRED_CUG = 225,
        CA_CALL_GSM_CAUSE_BC_UNAUTHORIZED = 226,
        CA_CALL_GSM_CAUSE_BC_NA = 227,
        CA_CALL_GSM_CAUSE_SERVICE_NA = 228,
        CA_CALL_GSM_CAUSE_BARRER_NOT_IMPL = 229,
        CA_CALL_GSM_CAUSE_ACM_MAX = 230,
        CA_CALL_GSM_CAUSE_FACILITY_NOT_IMPL = 231,
        CA_CALL_GSM_CAUSE_ONLY_RDI_BC = 232,
        CA_CALL_GSM_CAUSE_SERVICE_NOT_IMPL = 233,
        CA_CALL_GSM_CAUSE_INVALID_TI = 234,
        CA_CALL_GSM_CAUSE_NOT_IN_CUG = 235,
        CA_CALL_GSM_CAUSE_INCOMPATIBLE_DEST = 236,
        CA_CALL_GSM_CAUSE_INV_TRANS_NET_SEL = 237,
        CA_CALL_GSM_CAUSE_SEMANTICAL_ERR = 238,
        CA_CALL_GSM_CAUSE_INVALID_MANDATORY = 239,
        CA_CALL_GSM_CAUSE_MSG_TYPE_INEXIST = 240,
        CA_CALL_GSM_CAUSE_MSG_TYPE_INCOMPAT = 241,
        CA_CALL_GSM_CAUSE_IE_NON_EXISTENT = 242,
        CA_CALL_GSM_CAUSE_COND_IE_ERROR = 243,
        CA_CALL_GSM_CAUSE_MSG_INCOMPATIBLE = 244,
        CA_CALL_GSM_CAUSE_TIMER_EXPIRY = 245,
        CA_CALL_GSM_CAUSE_PROTOCOL_ERROR = 246,
        CA_CALL_GSM_CAUSE_INTERWORKING = 247,
        /// <summary>
        /// From 300 on, the GSM-prefixed members drop the CAUSE word from their names and run 300
        /// to 305.
        /// </summary>
        CA_CALL_GSM_NO_SIM = 300,
        CA_CALL_GSM_PUK_REQUIRED = 301,
        CA_CALL_GSM_PIN_REQUIRED = 302,
        CA_CALL_GSM_SIM_REJECTED = 303,
        CA_CALL_GSM_SIM_LOCK_OPERATIVE = 304,
        CA_CALL_GSM_INVALID_SIM = 305,
    }
    
    /// <summary>
    /// Three sequential values, 0 to 2. CLIENT (0) is what an unset field holds.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("05161D2A-CCF1-4CD3-80CF-62692508B605")]
    public enum CauseSender
    {
        CA_CALL_TYPE_CLIENT = 0,
        CA_CALL_TYPE_SERVER = 1,
        CA_CALL_TYPE_NETWORK = 2,
    }
    
    /// <summary>
    /// UNDEFINED is 0 and so is the default for an unset field. GSM is 1 and DAMPS is 2.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("D8685889-A8A5-4137-B319-ACE3F8E49EE7")]
    public enum CelSystemType
    {
        CA_CALL_CAUSE_TYPE_UNDEFINED = 0,
        CA_CALL_CAUSE_TYPE_GSM = 1,
        CA_CALL_CAUSE_TYPE_DAMPS = 2,
    }
    
    /// <summary>
    /// The statuses run 0 to 9 and IDLE is the default. By name, 2 to 4 are outcomes of a send and
    /// 5 to 9 are start and stop outcomes for a single digit.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("1D1AFD18-F0F5-402A-B22E-AC837E9FE077")]
    public enum DTMFStatus
    {
        CA_CALL_DTMF_IDLE = 0,
        CA_CALL_DTMF_ACTIVE = 1,
        CA_CALL_DTMF_SEND_OK = 2,
        CA_CALL_DTMF_SEND_FAILED = 3,
        CA_CALL_DTMF_SEND_ABORTED = 4,
        CA_CALL_DTMF_DIGIT_START_OK = 5,
        CA_CALL_DTMF_DIGIT_STOP_OK = 6,
        CA_CALL_DTMF_DIGIT_START_FAILED = 7,
        CA_CALL_DTMF_DIGIT_STOP_FAILED = 8,
        CA_CALL_DTMF_DIGIT_ABORTED = 9,
    }
    
    /// <summary>
    /// The values run 0 to 7: three LEVEL members at 0 to 2, then CATEGORY_1 to CATEGORY_5 at 3 to
    /// 7. A category's number is its suffix plus 2, so CATEGORY_4 is 4 + 2 = 6.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("3E77D987-6185-4D1C-AFB2-F621C5E0182B")]
    public enum GSMAlertPattern
    {
        CA_CALL_GSM_ALERTING_LEVEL_0 = 0,
        CA_CALL_GSM_ALERTING_LEVEL_1 = 1,
        CA_CALL_GSM_ALERTING_LEVEL_2 = 2,
        CA_CALL_GSM_ALERTING_CATEGORY_1 = 3,
        CA_CALL_GSM_ALERTING_CATEGORY_2 = 4,
        CA_CALL_GSM_ALERTING_CATEGORY_3 = 5,
        CA_CALL_GSM_ALERTING_CATEGORY_4 = 6,
        CA_CALL_GSM_ALERTING_CATEGORY_5 = 7,
    }
    
    /// <summary>
    /// Two values. The plain member is 0, so default initialization selects it rather than the
    /// SUPPRESS variant.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("D2B988E7-5562-4D5B-AFC5-684B43ED95F9")]
    public enum GSMCUGOutAcc
    {
        CA_CALL_GSM_CUG_OA = 0,
        CA_CALL_GSM_CUG_OA_SUPPRESS = 1,
    }
    
    /// <summary>
    /// UNKNOWN is 0 and is the default. 1 and 2 name the two known conditions.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("4F3A4E7D-89A0-40B1-A72A-B3F3CC59DAC6")]
    public enum GSMCondition
    {
        CA_CALL_COND_UNKNOWN = 0,
        CA_CALL_COND_PERMANENT = 1,
        CA_CALL_COND_TRANSIENT = 2,
    }
    
    /// <summary>
    /// The codes run 0 to 48 with no gaps. The PLMN-specific tele-service members fill 9 to 23 with
    /// suffixes 1 to F read as hex digits, so suffix n maps to 8 + n; for example, _A (ten) is 18.
    /// The bearer-service set mirrors this at 33 to 47 with suffix n at 32 + n, so _F is 47.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("A46FA1DD-E67D-4642-AACF-0048EE38481A")]
    public enum GSMMMIBSCode
    {
        CA_CALL_ALL_TELE_AND_BEARER = 0,
        CA_CALL_GSM_TELE = 1,
        CA_CALL_GSM_TELEPHONY = 2,
        CA_CALL_GSM_ALL_DATA_TELE = 3,
        CA_CALL_GSM_FACSIMILE = 4,
        CA_CALL_GSM_SMS = 5,
        CA_CALL_GSM_VOICE_GROUP = 6,
        CA_CALL_GSM_ALL_TELE_EXC_SMS = 7,
        CA_CALL_GSM_ALL_PLMN_SPEC_TELE_SERV = 8,
        CA_CALL_GSM_PLMN_SPEC_TELE_SERV_1 = 9,
        CA_CALL_GSM_PLMN_SPEC_TELE_SERV_2 = 10,
        CA_CALL_GSM_PLMN_SPEC_TELE_SERV_3 = 11,
        CA_CALL_GSM_PLMN_SPEC_TELE_SERV_4 = 12,
        CA_CALL_GSM_PLMN_SPEC_TELE_SERV_5 = 13,
        CA_CALL_GSM_PLMN_SPEC_TELE_SERV_6 = 14,
        CA_CALL_GSM_PLMN_SPEC_TELE_SERV_7 = 15,
        CA_CALL_GSM_PLMN_SPEC_TELE_SERV_8 = 16,
        CA_CALL_GSM_PLMN_SPEC_TELE_SERV_9 = 17,
        CA_CALL_GSM_PLMN_SPEC_TELE_SERV_A = 18,
        CA_CALL_GSM_PLMN_SPEC_TELE_SERV_B = 19,
        CA_CALL_GSM_PLMN_SPEC_TELE_SERV_C = 20,
        CA_CALL_GSM_PLMN_SPEC_TELE_SERV_D = 21,
        CA_CALL_GSM_PLMN_SPEC_TELE_SERV_E = 22,
        CA_CALL_GSM_PLMN_SPEC_TELE_SERV_F = 23,
        CA_CALL_GSM_AUX_TELEPHONY = 24,
        CA_CALL_GSM_ALL_BEARER = 25,
        CA_CALL_GSM_ALL_ASYNC = 26,
        CA_CALL_GSM_ALL_SYNC = 27,
        CA_CALL_GSM_ALL_DATA_CIRCUIT_SYNC = 28,
        CA_CALL_GSM_ALL_DATA_CIRCUIT_ASYNC = 29,
        CA_CALL_GSM_ALL_DATA_PACKET_SYNC = 30,
        CA_CALL_GSM_ALL_PAD_ACCESS = 31,
        CA_CALL_GSM_ALL_PLMN_SPEC_BEAR_SERV = 32,
        CA_CALL_GSM_PLMN_SPEC_BEAR_SERV_1 = 33,
        CA_CALL_GSM_PLMN_SPEC_BEAR_SERV_2 = 34,
        CA_CALL_GSM_PLMN_SPEC_BEAR_SERV_3 = 35,
        CA_CALL_GSM_PLMN_SPEC_BEAR_SERV_4 = 36,
        CA_CALL_GSM_PLMN_SPEC_BEAR_SERV_5 = 37,
        CA_CALL_GSM_PLMN_SPEC_BEAR_SERV_6 = 38,
        CA_CALL_GSM_PLMN_SPEC_BEAR_SERV_7 = 39,
        CA_CALL_GSM_PLMN_SPEC_BEAR_SERV_8 = 40,
        CA_CALL_GSM_PLMN_SPEC_BEAR_SERV_9 = 41,
        CA_CALL_GSM_PLMN_SPEC_BEAR_SERV_A = 42,
        CA_CALL_GSM_PLMN_SPEC_BEAR_SERV_B = 43,
        CA_CALL_GSM_PLMN_SPEC_BEAR_SERV_C = 44,
        CA_CALL_GSM_PLMN_SPEC_BEAR_SERV_D = 45,
        CA_CALL_GSM_PLMN_SPEC_BEAR_SERV_E = 46,
        CA_CALL_GSM_PLMN_SPEC_BEAR_SERV_F = 47,
        /// <summary>
        /// UNKNOWN_SERVICE is the last value, 48, not 0. A default-initialized GSMMMIBSCode
        /// therefore reads as ALL_TELE_AND_BEARER, not as unknown.
        /// </summary>
        CA_CALL_GSM_UNKNOWN_SERVICE = 48,
    }
    
    /// <summary>
    /// The codes run 0 to 33 with no gaps, and ALL_SS (0) is the default. By name, the forwarding
    /// members form the contiguous range 1 to 6 and the barring members 7 to 14.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("B56C3C7F-E5F2-4A2D-BE7C-DEA484E24EA2")]
    public enum GSMMMISSCode
    {
        CA_CALL_GSM_SSC_ALL_SS = 0,
        CA_CALL_GSM_SSC_ALL_FWDS = 1,
        CA_CALL_GSM_SSC_ALL_COND_FWD = 2,
        CA_CALL_GSM_SSC_CFU = 3,
        CA_CALL_GSM_SSC_CFB = 4,
        CA_CALL_GSM_SSC_CFNRY = 5,
        CA_CALL_GSM_SSC_CFRNC = 6,
        CA_CALL_GSM_SSC_ALL_BARRINGS = 7,
        CA_CALL_GSM_SSC_BAOC = 8,
        CA_CALL_GSM_SSC_BOIC = 9,
        CA_CALL_GSM_SSC_BOIC_EXHC = 10,
        CA_CALL_GSM_SSC_BAIC = 11,
        CA_CALL_GSM_SSC_BAIC_ROAM = 12,
        CA_CALL_GSM_SSC_OUTGOING_BARR_SERV = 13,
        CA_CALL_GSM_SSC_INCOMING_BARR_SERV = 14,
        CA_CALL_GSM_SSC_CALL_WAITING = 15,
        CA_CALL_GSM_SSC_CLIP = 16,
        CA_CALL_GSM_SSC_CLIR = 17,
        CA_CALL_GSM_SSC_COLP = 18,
        CA_CALL_GSM_SSC_COLR = 19,
        CA_CALL_GSM_SSC_CCBS = 20,
        CA_CALL_GSM_SSC_CNAP = 21,
        CA_CALL_GSM_SSC_ECT = 22,
        CA_CALL_GSM_SSC_CD = 23,
        CA_CALL_GSM_SSC_ALL_UUS = 24,
        /// <summary>
        /// UUS1 to UUS3 are 25 to 27 and MSP1 to MSP4 are 28 to 31. Suffix n sits at 24 + n for UUS
        /// and at 27 + n for MSP, so MSP3 is 30.
        /// </summary>
        CA_CALL_GSM_SSC_UUS1 = 25,
        CA_CALL_GSM_SSC_UUS2 = 26,
        CA_CALL_GSM_SSC_UUS3 = 27,
        CA_CALL_GSM_SSC_MSP1 = 28,
        CA_CALL_GSM_SSC_MSP2 = 29,
        CA_CALL_GSM_SSC_MSP3 = 30,
        CA_CALL_GSM_SSC_MSP4 = 31,
        CA_CALL_GSM_SSC_MPTY = 32,
        CA_CALL_GSM_SSC_CALL_HOLD = 33,
    }
    
    /// <summary>
    /// The values run 0 to 2 and there is no NONE member. An unset value reads as USER_SUSPENDED
    /// (0), not as "no notification".
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("5B778EB5-2907-415E-8490-AF8483ACC56A")]
    public enum GSMNotifyInd
    {
        CA_CALL_GSM_NOTIFY_USER_SUSPENDED = 0,
        CA_CALL_GSM_NOTIFY_USER_RESUMED = 1,
        CA_CALL_GSM_NOTIFY_BEARER_CHANGE = 2,
    }
    
    /// <summary>
    /// This has the same two-value shape as GSMCUGOutAcc. The plain member at 0 is the default, and
    /// SUPPRESS is 1.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("9C0BB6FA-1186-4A8B-ABFA-DD34B71A8607")]
    public enum GSMPrefCUG
    {
        CA_CALL_GSM_CUG_PREF = 0,
        CA_CALL_GSM_CUG_PREF_SUPPRESS = 1,
    }
    
    /// <summary>
    /// The values run 0 to 7 and there is no NONE member. A default of 0 reads as
    /// OUTGOING_BARR_CUG.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("2FCB2246-7274-4493-89AD-A49DD8D7220C")]
    public enum GSMSSDiagnostics
    {
        CA_CALL_SSD_OUTGOING_BARR_CUG = 0,
        CA_CALL_SSD_NO_CUG = 1,
        CA_CALL_SSD_UNKNOWN_CUG = 2,
        CA_CALL_SSD_INCOMPATIBLE_CUG = 3,
        CA_CALL_SSD_CUG_FAIL = 4,
        CA_CALL_SSD_CLIR_NOT_SUBSCRIBED = 5,
        CA_CALL_SSD_CCBS_POSSIBLE = 6,
        CA_CALL_SSD_CCBS_NOT_POSSIBLE = 7,
    }
    
    /// <summary>
    /// ALERT is 0 and ACTIVE is 1, so the default reads as the alert state.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("2C553AE1-DE65-4622-90CC-FABE5290245B")]
    public enum GSMSSECTIndicator
    {
        CA_CALL_GSM_ECT_CALL_STATE_ALERT = 0,
        CA_CALL_GSM_ECT_CALL_STATE_ACTIVE = 1,
    }
    
    /// <summary>
    /// RETRIEVED is 0 and ON_HOLD is 1, so an unset indicator reads as retrieved, not held.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("5A166CCD-6B32-4373-BBB0-DE05F062BB3C")]
    public enum GSMSSHoldIndicator
    {
        CA_CALL_GSM_HOLD_IND_RETRIEVED = 0,
        CA_CALL_GSM_HOLD_IND_ON_HOLD = 1,
    }
    
    /// <summary>
    /// NONE is 0 and the other members are the single bits 1, 2 and 4. ORing CALL_IS_WAITING and
    /// MPTY gives 3, which is not a member, so check each bit with &amp; rather than ==.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("6C02E7DB-23CC-4BC9-B629-E98D91577CB7")]
    public enum GSMSSIndicator
    {
        CA_CALL_GSM_SSI_NONE = 0,
        CA_CALL_GSM_SSI_CALL_IS_WAITING = 1,
        CA_CALL_GSM_SSI_MPTY = 2,
        CA_CALL_GSM_SSI_CLIR_SUPPR_REJ = 4,
    }
    
    /// <summary>
    /// The same bit layout as GSMSSIndicator. INCOMING_IS_FWD | OUTGOING_FWD = 5 names nothing
    /// here, so test each bit with &amp;.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("F0910A98-E675-45B8-9FF9-3EB3F595A4C2")]
    public enum GSMSSNotification
    {
        CA_CALL_GSM_SSN_NONE = 0,
        CA_CALL_GSM_SSN_INCOMING_IS_FWD = 1,
        CA_CALL_GSM_SSN_INCOMING_FWD = 2,
        CA_CALL_GSM_SSN_OUTGOING_FWD = 4,
    }
    
    /// <summary>
    /// NONE is 0 and the statuses are the bits 1, 2, 4 and 8. ACTIVE | PROVISIONED = 5 and all four
    /// together = 15; apart from the single bits, none of these combinations is a named member.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("621A3EBB-A2A4-45A5-9E5D-5E51B560F727")]
    public enum GSMSSStatus
    {
        CA_CALL_GSM_SS_STATUS_NONE = 0,
        CA_CALL_GSM_SS_STATUS_ACTIVE = 1,
        CA_CALL_GSM_SS_STATUS_REGISTERED = 2,
        CA_CALL_GSM_SS_STATUS_PROVISIONED = 4,
        CA_CALL_GSM_SS_STATUS_QUIESCENT = 8,
    }
    
    /// <summary>
    /// NORMAL is 0, and the MULTISLOT members' suffix equals their value, so _3 is 3. NORMAL's own
    /// suffix of 1 does not follow that rule.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("A3C27932-2655-495F-9CBC-3CD0D2BE8C1B")]
    public enum GSMTCHValue
    {
        CA_CALL_GSM_NORMAL_DATA_TCH_1 = 0,
        CA_CALL_GSM_MULTISLOT_DATA_TCH_1 = 1,
        CA_CALL_GSM_MULTISLOT_DATA_TCH_2 = 2,
        CA_CALL_GSM_MULTISLOT_DATA_TCH_3 = 3,
    }
}
