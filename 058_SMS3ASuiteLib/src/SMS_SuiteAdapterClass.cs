using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace SMS3ASuiteLib
{
    [Guid("2E6EB774-804D-11D1-B1FC-006097838405")]
    [ComSourceInterfaces("SMS3ASuiteLib.ISMSReceiveNotify\0\0")]
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ComImport]
    public partial class SMS_SuiteAdapterClass : ISMSSend, SMS_SuiteAdapter, ISMSReceiveNotify_Event, ISMSMemory, ISMSSettings, IGraphicalMS
    {
        /// <summary>
        /// Returns a new ShortMessage interface pointer from the underlying COM object, marshalled
        /// as a COM interface. None of the members in this class has a managed body. The runtime
        /// forwards each call to the COM object, so the parameter order, types and marshalling
        /// attributes must stay as they are.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern ShortMessage CreateShortMsg();

        /// <summary>
        /// The ShortMessage is passed in only. Its type matches what CreateShortMsg returns, so a
        /// message obtained there can be handed straight to this method.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void Send([In][MarshalAs(UnmanagedType.Interface)] ShortMessage pSMS);

        /// <summary>
        /// This is the public GetLastError, used for ISMSSend and class-typed references.
        /// ISMSMemory and ISMSSettings each have their own explicit GetLastError below, so which
        /// one runs depends on the interface type of the reference the caller holds.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern EltenorAdapterError GetLastError();

        /// <summary>
        /// Terminate and StartListeningEvents are also declared again further down as explicit
        /// implementations for ISMSMemory and ISMSSettings. A call through those interface
        /// references reaches those members, not these.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void Terminate();

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void StartListeningEvents();

        /// <summary>
        /// Reached only through an ISMSMemory reference. A call to CreateShortMsg on a
        /// SMS_SuiteAdapterClass-typed variable binds to the public method above instead.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        extern ShortMessage ISMSMemory.CreateShortMsg();

        /// <summary>
        /// The slot is chosen by SMS_MEMORY_LOCATION (SIM, phone or default) plus an int index
        /// within that memory.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void Delete([In] SMS_MEMORY_LOCATION SMSMemory, [In] int SMSIndex);

        /// <summary>
        /// ppSMS is an out interface that the COM side fills. MarkMessageAsRead is an int flag, not
        /// a bool, and crosses as a plain 32-bit value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void Read([In] SMS_MEMORY_LOCATION SMSMemory, [In] int SMSIndex, [MarshalAs(UnmanagedType.Interface)] out ShortMessage ppSMS, [In] int MarkMessageAsRead);

        /// <summary>
        /// Uses the same location and index addressing as Read and Delete, so a message read from
        /// one slot can be written to another by changing only these two arguments.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void Store([In] SMS_MEMORY_LOCATION SMSMemory, [In] int SMSIndex, [In][MarshalAs(UnmanagedType.Interface)] ShortMessage pSMS);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void GetCapasityInME(out int pMESMSMemorySize);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void GetCapasityInSIM(out int pSIMSMSMemorySize);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void GetNumberOfMessagesInME(out int pAmountOfMessagesInMESMSMemory);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void GetNumberOfMessagesInSIM(out int pAmountOfMessagesInSIMSMSMemory);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void GetNumberOfUnreadInME(out int pAmountOfUnreadMessagesInMESMSMemory);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void GetNumberOfUnreadInSIM(out int pAmountOfUnreadMessagesInSIMSMSMemory);

        /// <summary>
        /// Returns the configuration as a single int; nothing here defines the meaning of its bits
        /// or values.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void GetMemoryConfiguration(out int pMemoryStatus);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void GetCapasityOfParamSets(out int pAmountOfParamSets);

        /// <summary>
        /// Returns in one call eight out values whose names match the separate single-value getters
        /// above. Their order here is sizes, then message counts, then unread counts, then
        /// configuration and parameter-set capacity.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void GetSMSMemoryStatus(out int pMESize, out int pSIMSize, out int pMessagesInME, out int pMessagesInSIM, out int pUnreadInME, out int pUnreadInSIM, out int pMemoryConfiguration, out int pCapasityOfParamSets);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        extern EltenorAdapterError ISMSMemory.GetLastError();

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        extern void ISMSMemory.Terminate();

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        extern void ISMSMemory.StartListeningEvents();

        /// <summary>
        /// Both settings cross as ints rather than bools. SetCommonSMSSettings takes the same two
        /// values in the same order.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void GetCommonSMSSettings(out int pStatusReportRequest, out int pReplyPath);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void SetCommonSMSSettings([In] int StatusReportRequest, [In] int ReplyPath);

        /// <summary>
        /// Both strings come back as BSTRs converted to managed strings. The three single-byte
        /// fields are returned as raw bytes with no enum wrapping.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void GetSMSParametersSet([In] int ParameterSetIndex, [MarshalAs(UnmanagedType.BStr)] out string pParameterSetName, out byte pProtocolIdentifier, out byte pDataCodingScheme, out byte pValidityPeriod, [MarshalAs(UnmanagedType.BStr)] out string pSCAddress);

        /// <summary>
        /// Takes the same fields in the same order as GetSMSParametersSet, so values read for one
        /// index can be written back unchanged.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void SetSMSParametersSet([In] int ParameterSetIndex, [In][MarshalAs(UnmanagedType.BStr)] string ParameterSetName, [In] byte ProtocolIdentifier, [In] byte DataCodingScheme, [In] byte ValidityPeriod, [In][MarshalAs(UnmanagedType.BStr)] string SCAddress);

        /// <summary>
        /// Passes five raw bytes; the shown code gives no meaning for any of them.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void SetRoutingParameters([In] byte PDUType, [In] byte RoutingType, [In] byte RoutingByte1, [In] byte RoutingByte2, [In] byte RoutingByte3);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        extern EltenorAdapterError ISMSSettings.GetLastError();

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        extern void ISMSSettings.Terminate();

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        extern void ISMSSettings.StartListeningEvents();

        /// <summary>
        /// Returns a GMSPicture interface pointer. It is the same type that SaveGMS accepts and
        /// FindNextGMS returns.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern GMSPicture CreateGMSObject();

        /// <summary>
        /// Status and pNext are both in and out. The caller's current values are sent, and whatever
        /// the COM side leaves in them is copied back into the caller's variables after the call.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern GMSPicture FindNextGMS([In] bool updateStatus, [In][Out] ref STORAGE_STATUS Status, [In][Out] ref short pNext);

        /// <summary>
        /// Status is passed in only, but pIndex is in and out, so the caller's index variable may
        /// hold a different value when the call returns.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void SaveGMS([In] STORAGE_STATUS Status, [In][MarshalAs(UnmanagedType.Interface)] GMSPicture pIPicture, [In][Out] ref short pIndex);
    }

    [Guid("475AF0E5-14FD-11D3-B1FF-006097838405")]
    public enum SMS_MESSAGE_TYPE
    {
        /// <summary>
        /// The explicit numbers are what cross the COM boundary. Reordering or renumbering these
        /// members would make managed and COM code disagree on the message type.
        /// </summary>
        DELIVER_MESSAGE = 0,
        STATUS_REPORT_MESSAGE = 1,
        SUBMIT_MESSAGE = 2,
        COMMAND_MESSAGE = 3,
        MO_UNDEFINED_MESSAGE = 4,
        MT_UNDEFINED_MESSAGE = 5,
    }

    [Guid("475AF0E3-14FD-11D3-B1FF-006097838405")]
    public enum USER_DATA_FORMAT
    {
        /// <summary>
        /// The value 0 here is both the default for an uninitialised field of this enum type and
        /// the data-coding-scheme-based choice.
        /// </summary>
        DATA_CODING_SCHEME_BASED = 0,
        DEFAULT_ALPHABET_7_BIT = 1,
        DATA_8_BIT = 2,
        UNICODE_16_BIT = 3,
    }

    [Guid("F1D64502-176A-11D3-B1FF-006097838405")]
    public enum VALIDITY_PERIOD_FORMAT
    {
        /// <summary>
        /// NOT_PRESENT is 0, so a zero-initialised VALIDITY_PERIOD_FORMAT field reads as "not
        /// present".
        /// </summary>
        NOT_PRESENT = 0,
        RELATIVE_FORMAT = 1,
        ENHANCED_FORMAT = 2,
        ABSOLUTE_FORMAT = 3,
    }

    [Guid("1577C343-174C-11D3-B1FF-006097838405")]
    public enum SMS_MEMORY_LOCATION
    {
        /// <summary>
        /// Used as the first argument of Delete, Read and Store. SIM_MEMORY is 0, so it is what an
        /// uninitialised location defaults to.
        /// </summary>
        SIM_MEMORY = 0,
        PHONE_MEMORY = 1,
        DEFAULT_MEMORY = 2,
    }

    [Guid("1577C341-174C-11D3-B1FF-006097838405")]
    public enum STORAGE_STATUS
    {
        /// <summary>
        /// Passed in and out by FindNextGMS and passed in by SaveGMS. As with the other enums, the
        /// numeric values must match the COM side.
        /// </summary>
        NOT_SENT_FROM_PHONE = 0,
        SENT_FROM_PHONE = 1,
        DELIVERED = 2,
        READ_FROM_PHONE = 3,
        NOT_READ_FROM_PHONE = 4,
    }

    [Guid("3369A2C6-E58F-11D1-B1FC-006097838405")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class ShortMessageClass : IShortMessage, ShortMessage
    {
        /// <summary>
        /// Takes seven separate ints rather than a DateTime. get_ValidityPeriodAbsolute returns the
        /// same seven values in the same order, including the time zone as a plain int.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void put_ValidityPeriodAbsolute([In] int year, [In] int month, [In] int day, [In] int hour, [In] int minute, [In] int second, [In] int timeZone);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void get_ValidityPeriodAbsolute(out int pYear, out int pMonth, out int pDay, out int pHour, out int pMinute, out int pSecond, out int pTimeZone);

        /// <summary>
        /// Takes seven raw bytes, the first named functionalityIndicator.
        /// get_ValidityPeriodEnhanced returns them in the same order.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void put_ValidityPeriodEnhanced([In] byte functionalityIndicator, [In] byte byte2, [In] byte byte3, [In] byte byte4, [In] byte byte5, [In] byte byte6, [In] byte byte7);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void get_ValidityPeriodEnhanced(out byte pFunctionalityIndicator, out byte pByte2, out byte pByte3, out byte pByte4, out byte pByte5, out byte pByte6, out byte pByte7);

        /// <summary>
        /// get_SCTimeStamp and put_SCTimeStamp use the same seven-int layout as the absolute
        /// validity period.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void get_SCTimeStamp(out int pYear, out int pMonth, out int pDay, out int pHour, out int pMinute, out int pSecond, out int pTimeZone);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void put_SCTimeStamp([In] int year, [In] int month, [In] int day, [In] int hour, [In] int minute, [In] int second, [In] int timeZone);

        /// <summary>
        /// SpecialName marks this method and set_UserDataHeader as the accessor pair of an indexed
        /// property. Each call reads one byte at the given int index.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [SpecialName]
        public virtual extern byte get_UserDataHeader([In] int index);

        /// <summary>
        /// Writes a single header byte at the given index. Filling a multi-byte header takes one
        /// call per index.
        /// </summary>
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void set_UserDataHeader([In] int index, [In] byte pVal);
    }
}
