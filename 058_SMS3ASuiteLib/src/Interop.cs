/*
 * Declares the managed shapes of a family of COM interfaces, with methods to create, send, read,
 * store and delete short messages, query message memory, change settings, work on a message's date
 * and header fields, and handle graphical messages. It also declares the codes that their
 * GetLastError methods return. Events come the other way: the COM side calls ISMSReceiveNotify on
 * ISMSReceiveNotify_SinkHelper, and the sink passes each call to whichever public delegate field
 * has been assigned. The sink's constructor is internal, so only this assembly creates sinks,
 * while any holder of a sink may set its handlers.
 */
namespace SMS3ASuiteLib
{
    using System.Runtime.InteropServices;

    /// <summary>
    ///   ISMSReceiveNotify_SinkHelper 
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class ISMSReceiveNotify_SinkHelper : SMS3ASuiteLib.ISMSReceiveNotify
    {
        
        /// <summary>
        /// Called from ShortMsgSent. This is a public delegate field, not an event, so assigning
        /// with = replaces any earlier handler, and += combines handlers that then all run in
        /// order.
        /// </summary>
        public SMS3ASuiteLib.ISMSReceiveNotify_ShortMsgSentEventHandler m_ShortMsgSentDelegate;
        
        /// <summary>
        /// Target of SMSMemoryFull; while it is null, that callback arrives and is ignored.
        /// </summary>
        public SMS3ASuiteLib.ISMSReceiveNotify_SMSMemoryFullEventHandler m_SMSMemoryFullDelegate;
        
        /// <summary>
        /// Target of ShortMsgReceived, which passes the memory location, index and message through
        /// in that order.
        /// </summary>
        public SMS3ASuiteLib.ISMSReceiveNotify_ShortMsgReceivedEventHandler m_ShortMsgReceivedDelegate;
        
        /// <summary>
        /// Starts at 0, and this type never reads or changes it afterwards.
        /// </summary>
        public int m_dwCookie;
        
        /// <summary>
        ///   ISMSReceiveNotify_SinkHelper Method 
        /// </summary>
        public void ShortMsgSent(SMS3ASuiteLib.ShortMessage a)
        {
            // The null check turns an unset handler into a silent no-op. Without it, the call
            // would throw NullReferenceException inside a callback coming from the COM side, and
            // the runtime would turn that exception into a failed result for the caller.
            if ((this.m_ShortMsgSentDelegate != null)) {
                this.m_ShortMsgSentDelegate(a);
            }
        }
        
        /// <summary>
        ///   ISMSReceiveNotify_SinkHelper Method 
        /// </summary>
        public void SMSMemoryFull(SMS3ASuiteLib.SMS_MEMORY_LOCATION a)
        {
            // Same pattern: the location is forwarded unchanged, and nothing happens when no
            // handler is assigned.
            if ((this.m_SMSMemoryFullDelegate != null)) {
                this.m_SMSMemoryFullDelegate(a);
            }
        }
        
        /// <summary>
        ///   ISMSReceiveNotify_SinkHelper Method 
        /// </summary>
        public void ShortMsgReceived(SMS3ASuiteLib.SMS_MEMORY_LOCATION a, int b, SMS3ASuiteLib.ShortMessage c)
        {
            // All three arguments go to the delegate in the same order the COM side supplied them.
            if ((this.m_ShortMsgReceivedDelegate != null)) {
                this.m_ShortMsgReceivedDelegate(a, b, c);
            }
        }
        
        /// <summary>
        /// Internal, so only code in this assembly can make a sink. The assignments restate the
        /// defaults the runtime already gives, which leaves every handler empty until a caller sets
        /// it.
        /// </summary>
        internal ISMSReceiveNotify_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_ShortMsgSentDelegate = null;
            this.m_SMSMemoryFullDelegate = null;
            this.m_ShortMsgReceivedDelegate = null;
        }
    }
    
    /// <summary>
    ///   IGraphicalMS 
    /// </summary>
    [InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
    [TypeLibType(((short)(256)))]
    [Guid("8829E754-FA43-4D8D-B009-DB4024BE200E")]
    [ComImport()]
    public interface IGraphicalMS
    {
        /// <summary>
        /// The interface is declared IUnknown-based, so calls go through the native vtable in
        /// declaration order, and moving, inserting or removing a method would call the wrong slot.
        /// The returned picture is an interface pointer that the runtime wraps for managed use.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        SMS3ASuiteLib.GMSPicture CreateGMSObject();
        
        /// <summary>
        /// With no MarshalAs, the bool is passed as a COM VARIANT_BOOL. Status and pNext are passed
        /// in-out by reference, so their current values reach the callee and whatever it writes
        /// replaces them in the caller's variables.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        SMS3ASuiteLib.GMSPicture FindNextGMS([In] bool updateStatus, [In, Out] ref SMS3ASuiteLib.STORAGE_STATUS Status, [In, Out] ref short pNext);
        
        /// <summary>
        /// pIndex is also in-out, so the callee can hand back a different index through it.
        /// </summary>
        void SaveGMS([In] SMS3ASuiteLib.STORAGE_STATUS Status, [In, MarshalAs(UnmanagedType.Interface)] SMS3ASuiteLib.GMSPicture pIPicture, [In, Out] ref short pIndex);
    }
    
    /// <summary>
    ///   ISMSMemory 
    /// </summary>
    [InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
    [TypeLibType(((short)(256)))]
    [Guid("0EC2D401-E8BC-11D1-B1FC-006097838405")]
    [ComImport()]
    public interface ISMSMemory
    {
        /// <summary>
        /// Method order matters here too. These declarations keep the default HRESULT handling, so
        /// a failing result from any method is raised as an exception, and a C# return value is the
        /// native result parameter.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        SMS3ASuiteLib.ShortMessage CreateShortMsg();
        
        void Delete([In] SMS3ASuiteLib.SMS_MEMORY_LOCATION SMSMemory, [In] int SMSIndex);
        
        /// <summary>
        /// MarkMessageAsRead is a plain int rather than a bool, so it travels as 32 bits. The
        /// message arrives through the out parameter, not as the return value.
        /// </summary>
        void Read([In] SMS3ASuiteLib.SMS_MEMORY_LOCATION SMSMemory, [In] int SMSIndex, [MarshalAs(UnmanagedType.Interface)] out SMS3ASuiteLib.ShortMessage ppSMS, [In] int MarkMessageAsRead);
        
        void Store([In] SMS3ASuiteLib.SMS_MEMORY_LOCATION SMSMemory, [In] int SMSIndex, [In, MarshalAs(UnmanagedType.Interface)] SMS3ASuiteLib.ShortMessage pSMS);
        
        /// <summary>
        /// Each of these getters yields one int through an out parameter. GetSMSMemoryStatus below
        /// returns eight values in one call, with parameters named in the same order as these
        /// getters.
        /// </summary>
        void GetCapasityInME(out int pMESMSMemorySize);
        
        void GetCapasityInSIM(out int pSIMSMSMemorySize);
        
        void GetNumberOfMessagesInME(out int pAmountOfMessagesInMESMSMemory);
        
        void GetNumberOfMessagesInSIM(out int pAmountOfMessagesInSIMSMSMemory);
        
        void GetNumberOfUnreadInME(out int pAmountOfUnreadMessagesInMESMSMemory);
        
        void GetNumberOfUnreadInSIM(out int pAmountOfUnreadMessagesInSIMSMSMemory);
        
        void GetMemoryConfiguration(out int pMemoryStatus);
        
        void GetCapasityOfParamSets(out int pAmountOfParamSets);
        
        void GetSMSMemoryStatus(out int pMESize, out int pSIMSize, out int pMessagesInME, out int pMessagesInSIM, out int pUnreadInME, out int pUnreadInSIM, out int pMemoryConfiguration, out int pCapasityOfParamSets);
        
        /// <summary>
        /// The native code comes back as the return value, typed as the enum, whether or not it has
        /// a named member.
        /// </summary>
        SMS3ASuiteLib.EltenorAdapterError GetLastError();
        
        void Terminate();
        
        void StartListeningEvents();
    }
    
    /// <summary>
    ///   ISMSReceiveNotify 
    /// </summary>
    [InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
    [TypeLibType(((short)(256)))]
    [Guid("0EC2D403-E8BC-11D1-B1FC-006097838405")]
    [ComImport()]
    public interface ISMSReceiveNotify
    {
        /// <summary>
        /// The sink implements this interface, so these three methods must keep this vtable order
        /// and these parameter types for each callback to reach its delegate.
        /// </summary>
        void ShortMsgReceived([In] SMS3ASuiteLib.SMS_MEMORY_LOCATION SMSMemory, [In] int index, [In, MarshalAs(UnmanagedType.Interface)] SMS3ASuiteLib.ShortMessage pSMS);
        
        void SMSMemoryFull([In] SMS3ASuiteLib.SMS_MEMORY_LOCATION SMSMemory);
        
        void ShortMsgSent([In, MarshalAs(UnmanagedType.Interface)] SMS3ASuiteLib.ShortMessage pSMS);
    }
    
    /// <summary>
    /// ComVisible(false) keeps these delegate types out of COM.
    /// Their parameters match ISMSReceiveNotify one for one, so the sink forwards its arguments
    /// unchanged.
    /// </summary>
    [ComVisible(false)]
    public delegate void ISMSReceiveNotify_SMSMemoryFullEventHandler([In] SMS3ASuiteLib.SMS_MEMORY_LOCATION SMSMemory);
    
    /// <summary>
    /// Three values in, matching ShortMsgReceived and the order in which the sink forwards them.
    /// </summary>
    [ComVisible(false)]
    public delegate void ISMSReceiveNotify_ShortMsgReceivedEventHandler([In] SMS3ASuiteLib.SMS_MEMORY_LOCATION SMSMemory, [In] int index, [In, MarshalAs(UnmanagedType.Interface)] SMS3ASuiteLib.ShortMessage pSMS);
    
    /// <summary>
    /// One message argument, passed as an interface pointer just as in ShortMsgSent.
    /// </summary>
    [ComVisible(false)]
    public delegate void ISMSReceiveNotify_ShortMsgSentEventHandler([In, MarshalAs(UnmanagedType.Interface)] SMS3ASuiteLib.ShortMessage pSMS);
    
    /// <summary>
    ///   ISMSSend 
    /// </summary>
    [InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
    [TypeLibType(((short)(256)))]
    [Guid("3369A2C4-E58F-11D1-B1FC-006097838405")]
    [ComImport()]
    public interface ISMSSend
    {
        /// <summary>
        /// This CreateShortMsg and the one in ISMSMemory share a name but sit in separate vtables
        /// on separate interfaces. Each returns a wrapped interface pointer.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        SMS3ASuiteLib.ShortMessage CreateShortMsg();
        
        /// <summary>
        /// The message goes in as an interface pointer. Any failure surfaces as an exception, and
        /// GetLastError gives the adapter code.
        /// </summary>
        void Send([In, MarshalAs(UnmanagedType.Interface)] SMS3ASuiteLib.ShortMessage pSMS);
        
        SMS3ASuiteLib.EltenorAdapterError GetLastError();
        
        void Terminate();
        
        void StartListeningEvents();
    }
    
    /// <summary>
    ///   ISMSSettings 
    /// </summary>
    [InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
    [TypeLibType(((short)(256)))]
    [Guid("0EC2D402-E8BC-11D1-B1FC-006097838405")]
    [ComImport()]
    public interface ISMSSettings
    {
        /// <summary>
        /// Both common settings travel as ints, not bools, so any nonzero value the callee returns
        /// reaches the caller unchanged.
        /// </summary>
        void GetCommonSMSSettings(out int pStatusReportRequest, out int pReplyPath);
        
        void SetCommonSMSSettings([In] int StatusReportRequest, [In] int ReplyPath);
        
        /// <summary>
        /// Both strings are BSTRs. For out parameters, the marshaler copies each one into a managed
        /// string and frees the native copy. The three byte values are single unsigned bytes.
        /// </summary>
        void GetSMSParametersSet([In] int ParameterSetIndex, [MarshalAs(UnmanagedType.BStr)] out string pParameterSetName, out byte pProtocolIdentifier, out byte pDataCodingScheme, out byte pValidityPeriod, [MarshalAs(UnmanagedType.BStr)] out string pSCAddress);
        
        /// <summary>
        /// Takes the same fields, in the same order, as GetSMSParametersSet returns for the same
        /// ParameterSetIndex, so a value read can be edited and written back.
        /// </summary>
        void SetSMSParametersSet([In] int ParameterSetIndex, [In, MarshalAs(UnmanagedType.BStr)] string ParameterSetName, [In] byte ProtocolIdentifier, [In] byte DataCodingScheme, [In] byte ValidityPeriod, [In, MarshalAs(UnmanagedType.BStr)] string SCAddress);
        
        /// <summary>
        /// Five separate bytes passed by value, with no struct or array packing.
        /// </summary>
        void SetRoutingParameters([In] byte PDUType, [In] byte RoutingType, [In] byte RoutingByte1, [In] byte RoutingByte2, [In] byte RoutingByte3);
        
        SMS3ASuiteLib.EltenorAdapterError GetLastError();
        
        void Terminate();
        
        void StartListeningEvents();
    }
    
    /// <summary>
    ///   IShortMessage 
    /// </summary>
    [InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
    [TypeLibType(((short)(256)))]
    [Guid("3369A2C5-E58F-11D1-B1FC-006097838405")]
    [ComImport()]
    public interface IShortMessage
    {
        /// <summary>
        /// The put_ and get_ pairs are ordinary methods, not C# properties, so callers use these
        /// exact names. Each date and time is split into seven ints, with the time zone as its own
        /// value.
        /// </summary>
        void put_ValidityPeriodAbsolute([In] int year, [In] int month, [In] int day, [In] int hour, [In] int minute, [In] int second, [In] int timeZone);
        
        void get_ValidityPeriodAbsolute(out int pYear, out int pMonth, out int pDay, out int pHour, out int pMinute, out int pSecond, out int pTimeZone);
        
        /// <summary>
        /// Seven raw bytes go in and come out one by one, with no packing into a struct.
        /// </summary>
        void put_ValidityPeriodEnhanced([In] byte functionalityIndicator, [In] byte byte2, [In] byte byte3, [In] byte byte4, [In] byte byte5, [In] byte byte6, [In] byte byte7);
        
        void get_ValidityPeriodEnhanced(out byte pFunctionalityIndicator, out byte pByte2, out byte pByte3, out byte pByte4, out byte pByte5, out byte pByte6, out byte pByte7);
        
        /// <summary>
        /// Same seven-int layout as the absolute validity period, but the getter comes first, so
        /// its vtable slot precedes the setter's.
        /// </summary>
        void get_SCTimeStamp(out int pYear, out int pMonth, out int pDay, out int pHour, out int pMinute, out int pSecond, out int pTimeZone);
        
        void put_SCTimeStamp([In] int year, [In] int month, [In] int day, [In] int hour, [In] int minute, [In] int second, [In] int timeZone);

        /// <summary>
        /// The header is read and written one byte per call, addressed by index, with the byte read
        /// coming back as the return value.
        /// </summary>
        byte get_UserDataHeader([In] int index);

        void set_UserDataHeader([In] int index, [In] byte pVal);
    }
    
    /// <summary>
    /// Every value is explicit, so a code from GetLastError converts to a member only when the
    /// numbers are equal, and editing a number would move that code to another name. Members are
    /// grouped by prefix into numeric blocks, for example errCalendar from 5377 to 5387 and errSms
    /// from 6657 to 6675. Declaration order does not affect values, which is why errUnknown at 7935
    /// can sit before the block starting at 7681.
    /// </summary>
    [Guid("60CC5E00-D3A2-11D1-99A0-0060979AC1B6")]
    public enum EltenorAdapterError
    {
        
        errCalendarNotSupported = 5377,
        
        errCalendarUnknownNoteType = 5378,
        
        errCalendarUnknownItemType = 5379,
        
        errCalendarComponentCreation = 5380,
        
        errCalendarItemRead = 5381,
        
        errCalendarItemWrite = 5382,
        
        errCalendarItemDelete = 5383,
        
        errCalendarCallEmpty = 5384,
        
        errCalendarNoMoreNotes = 5385,
        
        errCalendarEmpty = 5386,
        
        errCalendarNoDelete = 5387,
        
        errCallNoActiveCall = 5633,
        
        errCallNoDualModeCall = 5634,
        
        errCallAlreadyActive = 5635,
        
        errCallSignallingFailure = 5636,
        
        errCallInvalidMode = 5637,
        
        errCbSettingSetFailed = 5889,
        
        errCbInvalidLanguage = 5890,
        
        errCbInvalidTopic = 5891,
        
        errCbToomanyLang = 5892,
        
        errCbToomanyTopic = 5893,
        
        errPnInvalidMemory = 6145,
        
        errPnNumberTooLong = 6146,
        
        errPnNameTooLong = 6147,
        
        errPnInvalidCharacters = 6148,
        
        errPnMemoryFull = 6149,
        
        errPnNotAvail = 6150,
        
        errPnTimestampNotavail = 6151,
        
        errPnCallergroupsNotsupported = 6152,
        
        errPnInvalidIconFormat = 6153,
        
        errPnEntryLocked = 6154,
        
        errPnSpeedkeyNotassigned = 6155,
        
        errPnEmpty = 6156,
        
        errDataNotAvail = 6401,
        
        errSsUnknownSubscriber = 6402,
        
        errSsBearerServNotProvision = 6403,
        
        errSsTeleServNotProvision = 6404,
        
        errSsCUGReject = 6405,
        
        errSsIllegalSsOperation = 6406,
        
        errSsErrorStatus = 6407,
        
        errSsNotAvailable = 6408,
        
        errSsSubscriptionViolation = 6409,
        
        errSsIncompatibility = 6410,
        
        errSsSpecificError = 6411,
        
        errSsSystemFailure = 6412,
        
        errSsDataMissing = 6413,
        
        errSsUnexpectedDataValue = 6414,
        
        errSsPasswordRegisFailure = 6415,
        
        errSsNegativePasswordCheck = 6416,
        
        errSsFacilityNotSupported = 6417,
        
        errSsResourcesNotAvailable = 6418,
        
        errSsMaxnumOfMptyPartExceed = 6419,
        
        errSsCallBarred = 6420,
        
        errSsMaxnumOfPwAttViolation = 6421,
        
        errSsAbsentSubscriber = 6422,
        
        errSsUSSDBusy = 6423,
        
        errSsUnknownAlphabet = 6424,
        
        errWrongPassword = 6425,
        
        errPasswordNotRequired = 6426,
        
        errUpdateImpossible = 6427,
        
        errNetCallActive = 6428,
        
        errNetNoMsgToQuit = 6429,
        
        errNetUnableToQuit = 6430,
        
        errNetAccessDenied = 6431,
        
        errSsMMError = 6432,
        
        errSsMsgError = 6433,
        
        errSsMMRelease = 6434,
        
        errSsActivationDataLost = 6435,
        
        errSsServiceBusy = 6436,
        
        errSsDataError = 6437,
        
        errSsTimerExpired = 6438,
        
        errSsPWErrorEnterPassword = 6439,
        
        errSsPWErrorEnterNewPassword = 6440,
        
        errSsPWErrorEnterNewPasswordAgain = 6441,
        
        errSsPWErrorBadPassword = 6442,
        
        errSsPWErrorBadPasswordFormat = 6443,
        
        errSsPReturnErrorProblem = 6444,
        
        errSsPUnrecognizedComp = 6445,
        
        errSsPMistypedComp = 6446,
        
        errSsPBadlyStructuredComp = 6447,
        
        errSsPDuplicateInvokeID = 6448,
        
        errSsPUnrecognizedOperation = 6449,
        
        errSsPMistypedInvParameter = 6450,
        
        errSsPResourceLimitation = 6451,
        
        errSsPInitiatingRelease = 6452,
        
        errSsPUnrecognizedLinkedID = 6453,
        
        errSsPLinkedRespUnexpected = 6454,
        
        errSsPUnexpectedLinkedOper = 6455,
        
        errSsPUnrecognizedInvokeID = 6456,
        
        errSsPReturnResultUnexpected = 6457,
        
        errSsPMistypedResParameter = 6458,
        
        errSsPReturnErrorUnexpected = 6459,
        
        errSsPUnrecognizedError = 6460,
        
        errSsPUnexpectedError = 6461,
        
        errSsPMistypedErrParameter = 6462,
        
        errSmsCreateFailed = 6657,
        
        errSmsCannotSendMTMessages = 6658,
        
        errSmsInvalidType = 6659,
        
        errSmsInvalidDataCodingScheme = 6660,
        
        errSmsInvalidUserDataLength = 6661,
        
        errSmsInvalidUserDataFormat = 6662,
        
        errSmsInvalidUserData = 6663,
        
        errSmsInvalidUserDataHeaderLength = 6664,
        
        errSmsInvalidSCTimeStamp = 6665,
        
        errSmsTooLongSCAddress = 6666,
        
        errSmsInvalidValidityPeriod = 6667,
        
        errSmsTooLongOtherEndAddress = 6668,
        
        errSmsInvalidParameterSetIndex = 6669,
        
        errSmsTypeMOUndefined = 6670,
        
        errSmsTypeMTUndefined = 6671,
        
        errSmsTypeCommand = 6672,
        
        errSmsNoSCAddress = 6673,
        
        errSmsDefaultSetNameUsed = 6674,
        
        errProtocolError = 6675,
        
        /// <summary>
        /// The only member in its block.
        /// </summary>
        errDbXXXX = 6913,
        
        /// <summary>
        /// A code with no member here still arrives as an EltenorAdapterError holding the raw number,
        /// so a switch over these members needs a default branch.
        /// </summary>
        errNoError = 0,
        
        errUnknown = 7935,
        
        errInvalidLocation = 7681,
        
        errInvalidParameter = 7682,
        
        errReserved = 7683,
        
        errMemoryFull = 7684,
        
        errEmptyLocation = 7685,
        
        errInvalidNumber = 7686,
        
        errCallCostLimitReached = 7687,
        
        errRLP = 7688,
        
        errCommunicationError = 7689,
        
        errNotSupported = 7690,
        
        errMpApiNotAvail = 7691,
        
        errDeviceFailure = 7692,
        
        errNoSim = 7693,
        
        errTerminalNotReady = 7694,
        
        errSignallingFailure = 7695,
        
        errPhoneNotConnected = 7696,
        
        errPinRequired = 7697,
        
        errPukRequired = 7698,
        
        errPin2Required = 7699,
        
        errPuk2Required = 7700,
        
        errSecurityCodeRequired = 7701,
        
        errBarred = 7702,
        
        errSIMRejected = 7703,
    }
    
    /// <summary>
    /// Backed by int. SUBMIT_REQUESTED is 0, the default, so an uninitialised field of this type
    /// reads as SUBMIT_REQUESTED.
    /// </summary>
    [Guid("475AF0E4-14FD-11D3-B1FF-006097838405")]
    public enum REPORT_QUALIFIER
    {
        
        SUBMIT_REQUESTED = 0,
        
        COMMAND_REQUESTED = 1,
    }
}
