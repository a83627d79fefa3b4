/*
 * Declares integer-backed enums for call address presentation, number source, alerting, allowed
 * actions, calling party number presentation, ring cadence and call identity flags. Each type
 * carries a fixed GuidAttribute, so its identity stays the same when it is exposed through COM
 * interop. The enums hold no state and do not refer to one another.
 */
namespace BradeVio
{


    /// <summary>
    /// GuidAttribute sets the GUID COM sees for this type, as it does for every enum here, so
    /// changing a GUID makes COM clients see a different type.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("88A59F56-BFCC-4B00-B29C-A0A2285D43DC")]
    public enum AdditAddressInfo
    {

        CA_CALL_P_ADDR_PRESENTATION_NOT_ALLOWED = 0,

        CA_CALL_P_ADDR_PRESENTATION_ALLOWED = 1,
    }


    [System.Runtime.InteropServices.GuidAttribute("E2D3A528-C1B3-457B-8BF0-01AED0D985C6")]
    public enum AddressSource
    {

        CA_CALL_NBR_FROM_NETWORK = 0,

        CA_CALL_NBR_FROM_PHONEBOOK = 1,
    }


    [System.Runtime.InteropServices.GuidAttribute("169C6A9B-0E42-47F9-98DD-7DBEC7130223")]
    public enum AlertingInfo
    {

        CA_CALL_AI_NONE = 0,

        CA_CALL_AI_GEN_ALERTING_TONE = 1,
    }


    [System.Runtime.InteropServices.GuidAttribute("339A295C-CD7B-4DA6-9294-733F008F1EBA")]
    public enum AllowedAction
    {

        CA_CALL_GSM_AA_NONE = 0,

        /// <summary>
        /// 128 is the single bit 0x80, so a mask can test for it.
        /// </summary>
        CA_CALL_GSM_AA_CCBS_POSSIBLE = 128,
    }


    [System.Runtime.InteropServices.GuidAttribute("22E2EE00-EC70-4B07-8833-AB30CA240028")]
    public enum CPIValue
    {

        /// <summary>
        /// The four values 0 to 3 cover every combination of two bits.
        /// </summary>
        CA_CPN_ALLOWED = 0,

        CA_CPN_RESTRICTED = 1,

        CA_CPN_NOT_AVAILABLE = 2,

        CA_CPN_RESERVED = 3,
    }


    [System.Runtime.InteropServices.GuidAttribute("89F18C38-28C7-4290-806C-22D6B7467AD0")]
    public enum Cadence
    {

        CA_UI_NO_ALERT = 0,

        CA_UI_RING_TONE = 1,

        CA_UI_SHORT_ALERT = 2,

        CA_UI_DISTINCTIVE_2 = 3,

        CA_UI_CODED_RINGING = 4,

        CA_UI_DISTINCTIVE_3 = 5,

        CA_UI_EXECUTIVE_OVR = 6,

        CA_UI_PBX_ALERT = 7,

        CA_UI_PBX_DIST_1 = 8,

        CA_UI_PBX_DIST_2 = 9,

        CA_UI_PBX_DIST_3 = 10,

        CA_UI_PBX_EXEC_OVR = 11,

        CA_UI_ABBREV_ALERT = 12,

        CA_UI_ABBREV_REORDER = 13,

        CA_UI_ABBREV_INTERCEPT = 14,

        CA_UI_WAITING_TONE = 15,

        CA_UI_PERSONAL_TONE = 16,

        CA_UI_RBT_TONE = 17,

        CA_UI_BUSY_TONE = 18,

        CA_UI_DATA_ALERT_TONE = 19,

        CA_UI_ANSWER_HOLD_TONE = 20,

        CA_UI_WARNING_TONE = 21,

        CA_UI_LAST_NETWORK_TONE = 22,

        /// <summary>
        /// STOP_TONE at 255 stands apart from the run 0 to 22, which leaves 23 to 254 unassigned.
        /// </summary>
        CA_UI_STOP_TONE = 255,
    }


    [System.Runtime.InteropServices.GuidAttribute("8E70271C-BDF7-4FA1-B184-28849DA36BE1")]
    public enum CallID
    {

        CA_CALL_ID_NONE = 0,

        /// <summary>
        /// Each value from 8 upward is a single bit, so several can be combined with bitwise OR.
        /// </summary>
        CA_CALL_ID_FLASH_CALL = 8,

        CA_CALL_ID_CONFERENCE = 16,

        CA_CALL_ID_WAITING = 32,

        CA_CALL_ID_HOLD = 64,

        CA_CALL_ID_ACTIVE = 128,

        /// <summary>
        /// 240 is 16 + 32 + 64 + 128, so ALL covers conference, waiting, hold and active but leaves
        /// out FLASH_CALL (8).
        /// </summary>
        CA_CALL_ID_ALL = 240,
    }
}
