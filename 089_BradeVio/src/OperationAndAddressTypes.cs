/*
 * Declares the integer codes and the COM interface through which managed code exchanges call
 * settings with a native component. The enums carry no logic: each crosses the interop boundary as
 * its underlying int, so the native side sees a member's explicit number, not its name.
 * ITDMASubBlocks is imported rather than implemented here. The runtime reaches it on a native COM
 * object by its GUID and dispatches SetTDMACallInfo and GetTDMACallInfo through that object's
 * vtable. The two methods carry the same seven values in the same order: one passes them in, the
 * other hands them back through out parameters.
 */
namespace BradeVio
{
    /// <summary>
    /// Each enum in this file carries a fixed GUID, which gives it a stable identity when the
    /// assembly is matched against or exported to a type library.
    /// </summary>
    [global::System.Runtime.InteropServices.GuidAttribute("CCC9DD24-880C-47D8-A10A-F111D938B0CC")]
    public enum Operation
    {
        /// <summary>
        /// Every member has an explicit value, and the values run without gaps from zero. Inserting
        /// or renumbering a member changes what the native side receives; for example,
        /// CA_CALL_GSM_OP_TRANSFER travels as 8.
        /// </summary>
        CA_CALL_OP_NONE = 0,
        CA_CALL_OP_HOLD = 1,
        CA_CALL_OP_RETRIEVE = 2,
        CA_CALL_OP_SWAP = 3,
        CA_CALL_OP_CONFERENCE_BUILD = 4,
        CA_CALL_OP_CONFERENCE_SPLIT = 5,
        CA_CALL_OP_DATA_RATE_CHANGE = 6,
        CA_CALL_GSM_OP_CUG = 7,
        CA_CALL_GSM_OP_TRANSFER = 8,
        CA_CALL_GSM_OP_DEFLECT = 9,
        CA_CALL_GSM_OP_CCBS = 10,
        CA_CALL_GSM_OP_UUS1 = 11,
        CA_CALL_GSM_OP_UUS2 = 12,
        CA_CALL_GSM_OP_UUS3 = 13,
    }

    [global::System.Runtime.InteropServices.GuidAttribute("82ECE7CA-B622-4A5F-8CE8-4D6245F36816")]
    public enum PrivacyMode
    {
        /// <summary>
        /// Zero is CA_TDMA_CRYPT_ON, so an unassigned PrivacyMode field, which defaults to 0, means
        /// on rather than off.
        /// </summary>
        CA_TDMA_CRYPT_ON = 0,
        CA_TDMA_CRYPT_OFF = 1,
    }

    [global::System.Runtime.InteropServices.GuidAttribute("5A3D25A3-A026-4A41-B6CE-0A8B4C912736")]
    public enum ReleaseInfo
    {
        CA_CALL_RI_NONE = 0,
        CA_CALL_RI_IN_BAND_INFO = 1,
    }

    [global::System.Runtime.InteropServices.GuidAttribute("CB6AE7E1-B38C-4FAA-A915-0EF92248B5DE")]
    public enum TDMAChannelsMode
    {
        /// <summary>
        /// CA_TDMA_BOTH_CHANNELS is 0, so default(TDMAChannelsMode) selects both channel kinds.
        /// </summary>
        CA_TDMA_BOTH_CHANNELS = 0,
        CA_TDMA_ANALOG_CHANNEL_ONLY = 1,
        CA_TDMA_DIGITAL_CHANNEL = 2,
    }

    [global::System.Runtime.InteropServices.GuidAttribute("0AABA756-4FF7-4B33-B859-AC97301A6F76")]
    public enum NumberingPlan
    {
        /// <summary>
        /// A zeroed value reads as CA_CALL_NBR_PLAN_UNKNOWN. The CA_DAMPS and CA_GSM members
        /// continue the same numbering after the CA_CALL ones.
        /// </summary>
        CA_CALL_NBR_PLAN_UNKNOWN = 0,
        CA_CALL_NBR_PLAN_ISDN_TELEPHONY = 1,
        CA_CALL_NBR_PLAN_DATA = 2,
        CA_CALL_NBR_PLAN_TELEX = 3,
        CA_CALL_NBR_PLAN_PRIVATE = 4,
        CA_DAMPS_NBR_PLAN_LAND_MOBILE = 5,
        CA_DAMPS_NBR_PLAN_CODE_POINT = 6,
        CA_DAMPS_NBR_PLAN_INTERNET = 7,
        CA_GSM_NBR_PLAN_NATIONAL = 8,
    }

    [global::System.Runtime.InteropServices.GuidAttribute("D3307308-7DA6-40F3-928F-1C42EF9EC4BE")]
    public enum ScreenIndicator
    {
        CA_CALL_USER_NOT_SCREENED = 0,
        CA_CALL_USER_SCREENED_PASSED = 1,
        CA_CALL_USER_SCREENED_FAILED = 2,
        CA_CALL_SCREEN_NETW_PROVIDED = 3,
    }

    [global::System.Runtime.InteropServices.GuidAttribute("AADAB84A-D0E7-4BEE-89A5-05B21879C177")]
    public enum OperationInfo
    {
        CA_CALL_OP_INFO_NONE = 0,
        CA_CALL_GSM_OP_UUS_REQUIRED = 1,
    }

    [global::System.Runtime.InteropServices.GuidAttribute("49CD91B3-7DD1-4C5B-8112-B08DEC0ED0F1")]
    public enum PresIndicator
    {
        /// <summary>
        /// Zero is CA_CALL_PRESENTATION_ALLOWED, so a default value permits presentation.
        /// CA_GSM_PRESENTATION_DEFAULT is the separate code 3, not the enum's default value.
        /// </summary>
        CA_CALL_PRESENTATION_ALLOWED = 0,
        CA_CALL_PRESENTATION_RESTRICTED = 1,
        CA_CALL_PRESENTATION_UNAVAILABLE = 2,
        CA_GSM_PRESENTATION_DEFAULT = 3,
    }

    [global::System.Runtime.InteropServices.GuidAttribute("87909894-FC2E-4F46-AC35-8F89CC08DEA4")]
    public enum TypeOfAddress
    {
        /// <summary>
        /// As in NumberingPlan, CA_CALL, CA_DAMPS and CA_GSM members share one sequence, and 0 is
        /// the unknown type.
        /// </summary>
        CA_CALL_NBR_TYPE_UNKNOWN = 0,
        CA_CALL_NBR_TYPE_INTERNATIONAL = 1,
        CA_CALL_NBR_TYPE_NATIONAL = 2,
        CA_CALL_NBR_TYPE_NETWORK_SPECIFIC = 3,
        CA_DAMPS_NBR_TYPE_SUBSCRIBER = 4,
        CA_DAMPS_NBR_TYPE_ABBREVIATED = 5,
        CA_GSM_NBR_TYPE_DEDICATED = 6,
    }

    [global::System.Runtime.InteropServices.GuidAttribute("5F5E2E3A-7597-4DF2-BD4C-F9C4A34CE6C2")]
    public enum PropertyValue
    {
        /// <summary>
        /// The zero member CA_CALL_GSM_IMM_NONE is distinct from CONNECT_OFF (1), so "not set" and
        /// "off" stay different codes.
        /// </summary>
        CA_CALL_GSM_IMM_NONE = 0,
        CA_CALL_GSM_IMM_CONNECT_OFF = 1,
        CA_CALL_GSM_IMM_CONNECT_ON = 2,
    }

    [global::System.Runtime.InteropServices.GuidAttribute("3DA13E0F-8991-455A-9BD3-E2E209018A62")]
    public enum SubBlockType
    {
        /// <summary>
        /// Values run from 0 to 60 with no gaps. The unprefixed kinds come first (0 to 19), then
        /// the CA_GSM group (20 to 51), then CA_DAMPS (52 to 56) and CA_TDMA (57 to 60). Adding a
        /// kind at the end leaves every existing code unchanged.
        /// </summary>
        CA_ORIG_ADDRESS = 0,
        CA_ORIG_SUBADDRESS = 1,
        CA_DEST_ADDRESS = 2,
        CA_DEST_SUBADDRESS = 3,
        CA_PRE_ADDRESS = 4,
        CA_POST_ADDRESS = 5,
        CA_MODE = 6,
        CA_CAUSE = 7,
        CA_OPERATION = 8,
        CA_STATUS = 9,
        CA_STATUS_INFO = 10,
        CA_ALERTING_INFO = 11,
        CA_RELEASE_INFO = 12,
        CA_ORIGIN_INFO = 13,
        CA_DTMF_DIGIT = 14,
        CA_DTMF_STRING = 15,
        CA_PROPERTY_INFO = 16,
        CA_EMERG_NUMBER = 17,
        CA_DTMF_STATUS = 18,
        CA_DTMF_TONE = 19,
        CA_GSMCUG_INFO = 20,
        CA_GSMALERT_PATTERN = 21,
        CA_GSMDEF_ADDRESS = 22,
        CA_GSMDEF_SUBADDRESS = 23,
        CA_GSM_CALL_INFO = 24,
        CA_GSMRED_ADDRESS = 25,
        CA_GSMRED_SUBADDRESS = 26,
        CA_GSMREM_ADDRESS = 27,
        CA_GSMREM_SUBADDRESS = 28,
        CA_GSMUTOU_INFO = 29,
        CA_GSM_DIAGNOSTICS = 30,
        CA_GSMSS_DIAGNOSTICS = 31,
        CA_GSMNEW_DESTINATION = 32,
        CA_GSMCCBS_INFO = 33,
        CA_GSMB_ADDRESS = 34,
        CA_GSMB_SUBADDRESS = 35,
        CA_GSM_NOTIFY = 36,
        CA_GSMSS_NOTIFY = 37,
        CA_GSMSS_CODE = 38,
        CA_GSMSS_STATUS = 39,
        CA_GSMSS_INDICATOR = 40,
        CA_GSMSS_HOLDIND = 41,
        CA_GSMSS_ECTIND = 42,
        CA_GSMDATA_CHINFO = 43,
        CA_GSMCONTACT_INFO = 44,
        CA_GSMDCT3_STATUSINFO = 45,
        CA_GSMCALL_CREATEINFO = 46,
        CA_GSMDATACALL_INFO = 47,
        CA_GSMCALL_INFO = 48,
        CA_GSMCALL_ANSWERINFO = 49,
        CA_GSMDEF_NUMBINFO = 50,
        CA_GSMEMERG_CODEINFO = 51,
        CA_DAMPSCALL_INFO = 52,
        CA_DAMPSDATA_INFO = 53,
        CA_DAMPSCA_INFO = 54,
        CA_DAMPSBMODE_INFO = 55,
        CA_DAMPSENCR_INFO = 56,
        CA_TDMADATACALL_INFO = 57,
        CA_TDMA_INFO = 58,
        CA_TDMACALL_INFO = 59,
        CA_TDMACALLSTATUS_INFO = 60,
    }

    [global::System.Runtime.InteropServices.GuidAttribute("18480274-81A4-4D5C-A423-67236DF74967")]
    public enum PitchValue
    {
        /// <summary>
        /// The numbers do not follow pitch order: MEDIUM is 0, HIGH is 1 and LOW is 2. Comparing
        /// PitchValue values with &lt; or &gt; therefore does not rank pitch.
        /// </summary>
        CA_UI_RING_TYPE_PITCH_MEDIUM = 0,
        CA_UI_RING_TYPE_PITCH_HIGH = 1,
        CA_UI_RING_TYPE_PITCH_LOW = 2,
    }

    [global::System.Runtime.InteropServices.GuidAttribute("729635E3-B872-45CF-870E-B7D4090A8493")]
    public enum Property
    {
        /// <summary>
        /// CA_CALL_PROP_ALL takes 0, so a default Property value names all properties rather than
        /// none.
        /// </summary>
        CA_CALL_PROP_ALL = 0,
        CA_CALL_GSM_PROP_IMMEDIATE_CONNECT = 1,
        CA_CALL_GSM_PROP_CUG_INFO = 2,
        CA_CALL_GSM_PROP_CALL_MODE_DEFAULT = 3,
        CA_CALL_DAMPS_PROP_DTMF_BURST_INFO = 4,
    }


    /// <summary>
    /// ComImport marks this as an existing COM interface that the runtime obtains from a native
    /// object via QueryInterface with this GUID. InterfaceIsIUnknown means the vtable holds
    /// IUnknown's three methods followed by these methods in declaration order, so reordering them
    /// would call the wrong native slot. The flag value 256 is TypeLibTypeFlags.FOleAutomation.
    /// </summary>
    [global::System.Runtime.InteropServices.ComImportAttribute()]
    [global::System.Runtime.InteropServices.GuidAttribute("5A1CF8D7-DE58-4DFE-B292-347590565359")]
    [global::System.Runtime.InteropServices.InterfaceTypeAttribute(global::System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown)]
    [global::System.Runtime.InteropServices.TypeLibTypeAttribute((short)256)]
    public interface ITDMASubBlocks
    {
        /// <summary>
        /// InternalCall with no body sends the call to the native vtable slot. PreserveSig is not
        /// set, so the native HRESULT is hidden behind void and a failure code surfaces as an
        /// exception. The bool crosses as the COM default VARIANT_BOOL and byDuration as one
        /// unsigned byte. BSTRDisplay is marshalled into a BSTR for the duration of the call, and a
        /// null string passes as a null BSTR.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SetTDMACallInfo(
            [global::System.Runtime.InteropServices.In] CPIValue CPINumber,
            [global::System.Runtime.InteropServices.In] CPIValue CPIName,
            [global::System.Runtime.InteropServices.In] bool bNeSignalAvail,
            [global::System.Runtime.InteropServices.In] PitchValue PitchVal,
            [global::System.Runtime.InteropServices.In] Cadence CadenceVal,
            [global::System.Runtime.InteropServices.In] byte byDuration,
            [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
            [global::System.Runtime.InteropServices.In] string BSTRDisplay);

        /// <summary>
        /// Takes the same seven values as SetTDMACallInfo, in the same order, as out parameters.
        /// The marshaler turns the returned BSTR into a managed string and frees the native one. If
        /// the call fails, an exception is thrown and the out values should not be used.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GetTDMACallInfo(
            out CPIValue pCPINumber,
            out CPIValue pCPIName,
            out bool pbNeSignalAvail,
            out PitchValue pPitchVal,
            out Cadence pCadenceVal,
            out byte pbyDuration,
            [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
            out string pBSTRDisplay);
    }
}
