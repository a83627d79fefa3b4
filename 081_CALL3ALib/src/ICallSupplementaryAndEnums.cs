/*
 * Declares the managed side of a COM call-control interface, plus the delegate types and integer
 * enums that cross the managed and native boundary with it. ICallSupplementary has no managed
 * implementation. Each of its methods is routed by vtable slot to a native COM object, and all but
 * two pass or return another COM interface, ICallAttr, as a raw interface pointer. The three
 * delegates carry only plain values: an int, a BSTR string, or nothing. The enums hold fixed
 * integer codes shared with native code: error results, CLIR settings, call modes, call states and
 * service codes. Changing any number breaks that contract silently.
 */
namespace CALL3ALib
{
    /// <summary>
    /// The GUID is the interface ID used in QueryInterface, so casting a COM object to this type
    /// asks it for exactly this ID, and an object that lacks it throws InvalidCastException.
    /// InterfaceIsIUnknown means there are no IDispatch slots. The nine methods occupy vtable slots
    /// 3 to 11, after QueryInterface, AddRef and Release, in source order. Inserting, removing or
    /// reordering a member shifts every later slot.
    /// </summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.GuidAttribute("3CC36E4F-E683-11D1-B1FD-006097838406")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown)]
    public interface ICallSupplementary
    {
        /// <summary>
        /// Slot 3. InternalCall leaves no managed body; the runtime forwards the call to the native
        /// slot. CallItem is passed one way as an interface pointer. The void return means the
        /// native HRESULT is checked by the interop layer, so a failing HRESULT arrives as an
        /// exception rather than a return value.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Hold([System.Runtime.InteropServices.In()][System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] CALL3ALib.ICallAttr CallItem);
        
        /// <summary>
        /// Slot 4. Hold, Swap, Join, Split, Transfer and Retrieve all share the same signature of
        /// one ICallAttr argument and no result. Swapping the order of two of these declarations
        /// would still compile, but each call would then reach the other native method.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Swap([System.Runtime.InteropServices.In()][System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] CALL3ALib.ICallAttr CallItem);
        
        /// <summary>
        /// Slot 5, and the only method here that hands back an ICallAttr. The returned interface
        /// pointer is wrapped in a runtime callable wrapper. A null pointer from native code comes
        /// back as a null reference, so callers should check before use.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        CALL3ALib.ICallAttr GetHeldCall();
        
        /// <summary>
        /// Slot 6. It has the same one-argument shape as Hold, so only its position in the list
        /// decides which native method runs.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Join([System.Runtime.InteropServices.In()][System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] CALL3ALib.ICallAttr CallItem);
        
        /// <summary>
        /// Slot 7. CallItem is marked [In], so any change the native side makes to the pointer
        /// itself is not copied back to the caller.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Split([System.Runtime.InteropServices.In()][System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] CALL3ALib.ICallAttr CallItem);
        
        /// <summary>
        /// Slot 8. The TransferredEventHandler delegate below takes no call id. A caller that must
        /// match a later transfer notification to this call has to keep that link itself.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Transfer([System.Runtime.InteropServices.In()][System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] CALL3ALib.ICallAttr CallItem);
        
        /// <summary>
        /// Slot 9. It takes the same single ICallAttr argument as the slots before it.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Retrieve([System.Runtime.InteropServices.In()][System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] CALL3ALib.ICallAttr CallItem);
        
        /// <summary>
        /// Slot 10. It takes no arguments and returns no managed value, so all of its effect
        /// happens on the native side. Failure is reported only through the HRESULT-to-exception
        /// mapping.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void StartListeningEvents();
        
        /// <summary>
        /// Slot 11, the last slot. Adding a method after it extends the vtable, and the native
        /// object must provide that slot for the call to be valid.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Terminate();
    }
    
    /// <summary>
    /// ComVisible(false) keeps this delegate type out of any type library exported from the
    /// assembly, so it is meant for managed handlers only. CallId is an int passed by value.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void ICallNotify_SwappedEventHandler([System.Runtime.InteropServices.In()] int CallId);
    
    /// <summary>
    /// The string is marshalled as a COM BSTR, which is a length-prefixed UTF-16 string. An
    /// embedded null character therefore survives the crossing instead of cutting the text short.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void ICallNotify_USSDStringReceivedEventHandler([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string USSDString);
    
    /// <summary>
    /// Takes no parameters, so a handler cannot tell from its arguments which call was transferred.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void ICallNotify_TransferredEventHandler();
    
    /// <summary>
    /// The values fall into blocks of 256, each starting at an offset of 1. For example, calendar
    /// errors run from 5377 (21 × 256 + 1) and call errors from 5633 (22 × 256 + 1). The general
    /// errors run from 7681 (30 × 256 + 1), and errUnknown is 7935 (30 × 256 + 255), the top of
    /// that block. errNoError is 0, so default(EltenorAdapterError) reads as success. The values must
    /// match the native codes, so none of them may be renumbered. The members are not flags and
    /// must not be combined.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("60CC5E00-D3A2-11D1-99A0-0060979AC1B6")]
    public enum EltenorAdapterError
    {
        
        /// errCalendarNotSupported -> 5377
        errCalendarNotSupported = 5377,
        
        /// errCalendarUnknownNoteType -> 5378
        errCalendarUnknownNoteType = 5378,
        
        /// errCalendarUnknownItemType -> 5379
        errCalendarUnknownItemType = 5379,
        
        /// errCalendarComponentCreation -> 5380
        errCalendarComponentCreation = 5380,
        
        /// errCalendarItemRead -> 5381
        errCalendarItemRead = 5381,
        
        /// errCalendarItemWrite -> 5382
        errCalendarItemWrite = 5382,
        
        /// errCalendarItemDelete -> 5383
        errCalendarItemDelete = 5383,
        
        /// errCallNoActiveCall -> 5633
        errCallNoActiveCall = 5633,
        
        /// errCallNoDualModeCall -> 5634
        errCallNoDualModeCall = 5634,
        
        /// errCallAlreadyActive -> 5635
        errCallAlreadyActive = 5635,
        
        /// errCallSignallingFailure -> 5636
        errCallSignallingFailure = 5636,
        
        /// errCallInvalidMode -> 5637
        errCallInvalidMode = 5637,
        
        /// errCbSettingSetFailed -> 5889
        errCbSettingSetFailed = 5889,
        
        /// errCbInvalidLanguage -> 5890
        errCbInvalidLanguage = 5890,
        
        /// errCbInvalidTopic -> 5891
        errCbInvalidTopic = 5891,
        
        /// errCbToomanyLang -> 5892
        errCbToomanyLang = 5892,
        
        /// errCbToomanyTopic -> 5893
        errCbToomanyTopic = 5893,
        
        /// errPnInvalidMemory -> 6145
        errPnInvalidMemory = 6145,
        
        /// errPnNumberTooLong -> 6146
        errPnNumberTooLong = 6146,
        
        /// errPnNameTooLong -> 6147
        errPnNameTooLong = 6147,
        
        /// errPnInvalidCharacters -> 6148
        errPnInvalidCharacters = 6148,
        
        /// errPnMemoryFull -> 6149
        errPnMemoryFull = 6149,
        
        /// errPnNotAvail -> 6150
        errPnNotAvail = 6150,
        
        /// errPnTimestampNotavail -> 6151
        errPnTimestampNotavail = 6151,
        
        /// errPnCallergroupsNotsupported -> 6152
        errPnCallergroupsNotsupported = 6152,
        
        /// errPnInvalidIconFormat -> 6153
        errPnInvalidIconFormat = 6153,
        
        /// errPnEntryLocked -> 6154
        errPnEntryLocked = 6154,
        
        /// errPnSpeedkeyNotassigned -> 6155
        errPnSpeedkeyNotassigned = 6155,
        
        /// errPnEmpty -> 6156
        errPnEmpty = 6156,
        
        /// errDataNotAvail -> 6401
        errDataNotAvail = 6401,
        
        /// errSsUnknownSubscriber -> 6402
        errSsUnknownSubscriber = 6402,
        
        /// errSsBearerServNotProvision -> 6403
        errSsBearerServNotProvision = 6403,
        
        /// errSsTeleServNotProvision -> 6404
        errSsTeleServNotProvision = 6404,
        
        /// errSsCUGReject -> 6405
        errSsCUGReject = 6405,
        
        /// errSsIllegalSsOperation -> 6406
        errSsIllegalSsOperation = 6406,
        
        /// errSsErrorStatus -> 6407
        errSsErrorStatus = 6407,
        
        /// errSsNotAvailable -> 6408
        errSsNotAvailable = 6408,
        
        /// errSsSubscriptionViolation -> 6409
        errSsSubscriptionViolation = 6409,
        
        /// errSsIncompatibility -> 6410
        errSsIncompatibility = 6410,
        
        /// errSsSpecificError -> 6411
        errSsSpecificError = 6411,
        
        /// errSsSystemFailure -> 6412
        errSsSystemFailure = 6412,
        
        /// errSsDataMissing -> 6413
        errSsDataMissing = 6413,
        
        /// errSsUnexpectedDataValue -> 6414
        errSsUnexpectedDataValue = 6414,
        
        /// errSsPasswordRegisFailure -> 6415
        errSsPasswordRegisFailure = 6415,
        
        /// errSsNegativePasswordCheck -> 6416
        errSsNegativePasswordCheck = 6416,
        
        /// errSsFacilityNotSupported -> 6417
        errSsFacilityNotSupported = 6417,
        
        /// errSsResourcesNotAvailable -> 6418
        errSsResourcesNotAvailable = 6418,
        
        /// errSsMaxnumOfMptyPartExceed -> 6419
        errSsMaxnumOfMptyPartExceed = 6419,
        
        /// errSsCallBarred -> 6420
        errSsCallBarred = 6420,
        
        /// errSsMaxnumOfPwAttViolation -> 6421
        errSsMaxnumOfPwAttViolation = 6421,
        
        /// errSsAbsentSubscriber -> 6422
        errSsAbsentSubscriber = 6422,
        
        /// errSsUSSDBusy -> 6423
        errSsUSSDBusy = 6423,
        
        /// errSsUnknownAlphabet -> 6424
        errSsUnknownAlphabet = 6424,
        
        /// errWrongPassword -> 6425
        errWrongPassword = 6425,
        
        /// errPasswordNotRequired -> 6426
        errPasswordNotRequired = 6426,
        
        /// errUpdateImpossible -> 6427
        errUpdateImpossible = 6427,
        
        /// errNetCallActive -> 6428
        errNetCallActive = 6428,
        
        /// errNetNoMsgToQuit -> 6429
        errNetNoMsgToQuit = 6429,
        
        /// errNetUnableToQuit -> 6430
        errNetUnableToQuit = 6430,
        
        /// errNetAccessDenied -> 6431
        errNetAccessDenied = 6431,
        
        /// errSsMMError -> 6432
        errSsMMError = 6432,
        
        /// errSsMsgError -> 6433
        errSsMsgError = 6433,
        
        /// errSsMMRelease -> 6434
        errSsMMRelease = 6434,
        
        /// errSsActivationDataLost -> 6435
        errSsActivationDataLost = 6435,
        
        /// errSsServiceBusy -> 6436
        errSsServiceBusy = 6436,
        
        /// errSsDataError -> 6437
        errSsDataError = 6437,
        
        /// errSsTimerExpired -> 6438
        errSsTimerExpired = 6438,
        
        /// errSsPWErrorEnterPassword -> 6439
        errSsPWErrorEnterPassword = 6439,
        
        /// errSsPWErrorEnterNewPassword -> 6440
        errSsPWErrorEnterNewPassword = 6440,
        
        /// errSsPWErrorEnterNewPasswordAgain -> 6441
        errSsPWErrorEnterNewPasswordAgain = 6441,
        
        /// errSsPWErrorBadPassword -> 6442
        errSsPWErrorBadPassword = 6442,
        
        /// errSsPWErrorBadPasswordFormat -> 6443
        errSsPWErrorBadPasswordFormat = 6443,
        
        /// errSsPReturnErrorProblem -> 6444
        errSsPReturnErrorProblem = 6444,
        
        /// errSsPUnrecognizedComp -> 6445
        errSsPUnrecognizedComp = 6445,
        
        /// errSsPMistypedComp -> 6446
        errSsPMistypedComp = 6446,
        
        /// errSsPBadlyStructuredComp -> 6447
        errSsPBadlyStructuredComp = 6447,
        
        /// errSsPDuplicateInvokeID -> 6448
        errSsPDuplicateInvokeID = 6448,
        
        /// errSsPUnrecognizedOperation -> 6449
        errSsPUnrecognizedOperation = 6449,
        
        /// errSsPMistypedInvParameter -> 6450
        errSsPMistypedInvParameter = 6450,
        
        /// errSsPResourceLimitation -> 6451
        errSsPResourceLimitation = 6451,
        
        /// errSsPInitiatingRelease -> 6452
        errSsPInitiatingRelease = 6452,
        
        /// errSsPUnrecognizedLinkedID -> 6453
        errSsPUnrecognizedLinkedID = 6453,
        
        /// errSsPLinkedRespUnexpected -> 6454
        errSsPLinkedRespUnexpected = 6454,
        
        /// errSsPUnexpectedLinkedOper -> 6455
        errSsPUnexpectedLinkedOper = 6455,
        
        /// errSsPUnrecognizedInvokeID -> 6456
        errSsPUnrecognizedInvokeID = 6456,
        
        /// errSsPReturnResultUnexpected -> 6457
        errSsPReturnResultUnexpected = 6457,
        
        /// errSsPMistypedResParameter -> 6458
        errSsPMistypedResParameter = 6458,
        
        /// errSsPReturnErrorUnexpected -> 6459
        errSsPReturnErrorUnexpected = 6459,
        
        /// errSsPUnrecognizedError -> 6460
        errSsPUnrecognizedError = 6460,
        
        /// errSsPUnexpectedError -> 6461
        errSsPUnexpectedError = 6461,
        
        /// errSsPMistypedErrParameter -> 6462
        errSsPMistypedErrParameter = 6462,
        
        /// errSmsCreateFailed -> 6657
        errSmsCreateFailed = 6657,
        
        /// errSmsCannotSendMTMessages -> 6658
        errSmsCannotSendMTMessages = 6658,
        
        /// errSmsInvalidType -> 6659
        errSmsInvalidType = 6659,
        
        /// errSmsInvalidDataCodingScheme -> 6660
        errSmsInvalidDataCodingScheme = 6660,
        
        /// errSmsInvalidUserDataLength -> 6661
        errSmsInvalidUserDataLength = 6661,
        
        /// errSmsInvalidUserDataFormat -> 6662
        errSmsInvalidUserDataFormat = 6662,
        
        /// errSmsInvalidUserData -> 6663
        errSmsInvalidUserData = 6663,
        
        /// errSmsInvalidUserDataHeaderLength -> 6664
        errSmsInvalidUserDataHeaderLength = 6664,
        
        /// errSmsInvalidSCTimeStamp -> 6665
        errSmsInvalidSCTimeStamp = 6665,
        
        /// errSmsTooLongSCAddress -> 6666
        errSmsTooLongSCAddress = 6666,
        
        /// errSmsInvalidValidityPeriod -> 6667
        errSmsInvalidValidityPeriod = 6667,
        
        /// errSmsTooLongOtherEndAddress -> 6668
        errSmsTooLongOtherEndAddress = 6668,
        
        /// errSmsInvalidParameterSetIndex -> 6669
        errSmsInvalidParameterSetIndex = 6669,
        
        /// errSmsTypeMOUndefined -> 6670
        errSmsTypeMOUndefined = 6670,
        
        /// errSmsTypeMTUndefined -> 6671
        errSmsTypeMTUndefined = 6671,
        
        /// errSmsTypeCommand -> 6672
        errSmsTypeCommand = 6672,
        
        /// errSmsNoSCAddress -> 6673
        errSmsNoSCAddress = 6673,
        
        /// errSmsDefaultSetNameUsed -> 6674
        errSmsDefaultSetNameUsed = 6674,
        
        /// errProtocolError -> 6675
        errProtocolError = 6675,
        
        /// errDbXXXX -> 6913
        errDbXXXX = 6913,
        
        /// errNoError -> 0
        errNoError = 0,
        
        /// errUnknown -> 7935
        errUnknown = 7935,
        
        /// errInvalidLocation -> 7681
        errInvalidLocation = 7681,
        
        /// errInvalidParameter -> 7682
        errInvalidParameter = 7682,
        
        /// errReserved -> 7683
        errReserved = 7683,
        
        /// errMemoryFull -> 7684
        errMemoryFull = 7684,
        
        /// errEmptyLocation -> 7685
        errEmptyLocation = 7685,
        
        /// errInvalidNumber -> 7686
        errInvalidNumber = 7686,
        
        /// errCallCostLimitReached -> 7687
        errCallCostLimitReached = 7687,
        
        /// errRLP -> 7688
        errRLP = 7688,
        
        /// errCommunicationError -> 7689
        errCommunicationError = 7689,
        
        /// errNotSupported -> 7690
        errNotSupported = 7690,
        
        /// errMpApiNotAvail -> 7691
        errMpApiNotAvail = 7691,
        
        /// errDeviceFailure -> 7692
        errDeviceFailure = 7692,
        
        /// errNoSim -> 7693
        errNoSim = 7693,
        
        /// errTerminalNotReady -> 7694
        errTerminalNotReady = 7694,
        
        /// errSignallingFailure -> 7695
        errSignallingFailure = 7695,
        
        /// errPhoneNotConnected -> 7696
        errPhoneNotConnected = 7696,
        
        /// errPinRequired -> 7697
        errPinRequired = 7697,
        
        /// errPukRequired -> 7698
        errPukRequired = 7698,
        
        /// errPin2Required -> 7699
        errPin2Required = 7699,
        
        /// errPuk2Required -> 7700
        errPuk2Required = 7700,
        
        /// errSecurityCodeRequired -> 7701
        errSecurityCodeRequired = 7701,
        
        /// errBarred -> 7702
        errBarred = 7702,
        
        /// errSIMRejected -> 7703
        errSIMRejected = 7703,
    }
    
    /// <summary>
    /// The values 0 to 2 must match the native definitions exactly, because the enum crosses to
    /// native code as a plain int. C# lets any int be cast to this type without error, so a value
    /// such as 3 is accepted silently; Enum.IsDefined can reject it.
    /// </summary>
    public enum __MIDL___MIDL_itf_Call3A_0244_0001
    {
        
        /// <summary>
        /// Being 0, this is the value of default(...) and of any field left uninitialised. An unset
        /// setting therefore reads as CLIR_ON, not CLIR_DEFAULT.
        /// </summary>
        CLIR_ON = 0,
        
        CLIR_OFF = 1,
        
        /// <summary>
        /// The only member that is not the zero default, so it must be set explicitly when it is
        /// wanted.
        /// </summary>
        CLIR_DEFAULT = 2,
    }
    
    /// <summary>
    /// The codes run contiguously from 0 to 10 and are sent to native code unchanged.
    /// </summary>
    public enum __MIDL___MIDL_itf_Call3A_0244_0002
    {
        
        /// <summary>
        /// As the 0 value, speech is what an unset field of this type holds. Unset is not the same
        /// as undefined, which is 5.
        /// </summary>
        CALL_MODE_SPEECH = 0,
        
        CALL_MODE_DATA = 1,
        
        /// <summary>
        /// Values 2 to 4 name combined or alternating modes. Each is a single code, not a sum of
        /// bits, so SPEECH | DATA gives 1 and does not mean a combination.
        /// </summary>
        CALL_MODE_SPEECH_THEN_DATA = 2,
        
        CALL_MODE_ALT_DATA_SPEECH = 3,
        
        CALL_MODE_ALT_SPEECH_DATA = 4,
        
        /// <summary>
        /// The undefined marker sits in the middle of the range at 5 rather than at 0. A zeroed
        /// value is never read as undefined.
        /// </summary>
        CALL_MODE_UNDEFINED = 5,
        
        CALL_MODE_AUXILIARY_SPEECH = 6,
        
        /// <summary>
        /// Emergency is an ordinary member at 7, with no special range.
        /// </summary>
        CALL_MODE_EMERGENCY = 7,
        
        /// <summary>
        /// Values 8 to 10 follow the same plain, alternating and reversed pattern as 1, 3 and 4 do
        /// for data.
        /// </summary>
        CALL_MODE_FAX = 8,
        
        CALL_MODE_ALT_FAX_SPEECH = 9,
        
        CALL_MODE_ALT_SPEECH_FAX = 10,
    }
    
    /// <summary>
    /// Call states as plain ints from 0 to 8, matched one-to-one with the native codes.
    /// </summary>
    public enum __MIDL___MIDL_itf_Call3A_0244_0003
    {
        
        /// <summary>
        /// The zero default, so a freshly created status field reads as NONE until the native side
        /// supplies a value.
        /// </summary>
        CALL_STATUS_NONE = 0,
        
        CALL_STATUS_WAITING = 1,
        
        CALL_STATUS_DIALING = 2,
        
        CALL_STATUS_ALERTING = 3,
        
        CALL_STATUS_COMING = 4,
        
        CALL_STATUS_READY = 5,
        
        CALL_STATUS_HELD = 6,
        
        /// <summary>
        /// Any range check must allow for the member after this one. For example, status &gt;=
        /// CALL_STATUS_DISCONNECTED is true for both 7 and 8.
        /// </summary>
        CALL_STATUS_DISCONNECTED = 7,
        
        /// <summary>
        /// Placed after DISCONNECTED at 8, so the numeric order is not a lifecycle order. Compare
        /// with == on specific members rather than with &lt; or &gt;.
        /// </summary>
        CALL_STATUS_READY_CONFERENCE = 8,
    }
    
    /// <summary>
    /// Twenty codes from 0 to 19 with no gaps. They are grouped by prefix: CF_ codes are 1 to 6,
    /// CB_ codes are 7 to 14, and the remaining services are 15 to 19.
    /// </summary>
    public enum MPAPI3_SERVICE_CODE
    {
        
        /// <summary>
        /// Zero, and so default(MPAPI3_SERVICE_CODE). An unset code selects ALL_SS, not "no
        /// service".
        /// </summary>
        ALL_SS = 0,
        
        /// <summary>
        /// The CF_ group covers 1 to 6. A test such as code &gt;= CF_ALL &amp;&amp; code &lt;=
        /// CF_NOREACH picks out exactly this group.
        /// </summary>
        CF_ALL = 1,
        
        CF_UNCOND = 2,
        
        CF_ALL_COND = 3,
        
        CF_BUSY = 4,
        
        CF_NOREPLY = 5,
        
        CF_NOREACH = 6,
        
        /// <summary>
        /// The CB_ group covers 7 to 14. For example, CB_ALL_IN is 11, which falls inside that
        /// span.
        /// </summary>
        CB_ALL = 7,
        
        CB_ALL_OUT = 8,
        
        CB_OUT_INTER = 9,
        
        CB_OUT_INTER_EXC_HOME = 10,
        
        CB_ALL_IN = 11,
        
        CB_ALL_IN_ROAM = 12,
        
        CB_OUT_BARR_SERV = 13,
        
        CB_IN_BARR_SERV = 14,
        
        /// <summary>
        /// From 15 on, each code stands alone rather than belonging to a prefixed group.
        /// </summary>
        CALL_WAITING = 15,
        
        CLIP = 16,
        
        /// <summary>
        /// The mixed-case name is used as it stands. Its value 17 is unrelated to CLIR_ON, CLIR_OFF
        /// and CLIR_DEFAULT (0 to 2) in the other enum, so the two types must not be cast into each
        /// other.
        /// </summary>
        Clir = 17,
        
        COLP = 18,
        
        COLR = 19,
    }
    
    /// <summary>
    /// Has the same names and values as MPAPI3_SERVICE_CODE, but is a separate type. Moving a value
    /// between them needs an explicit cast, which keeps the number. For example, casting this
    /// type's CLIP (16) gives MPAPI3_SERVICE_CODE.CLIP. Any change to one list must be made to the
    /// other too, or such casts will map to the wrong code.
    /// </summary>
    public enum __MIDL___MIDL_itf_Call3A_0245_0001
    {
        
        ALL_SS = 0,
        
        CF_ALL = 1,
        
        CF_UNCOND = 2,
        
        CF_ALL_COND = 3,
        
        CF_BUSY = 4,
        
        CF_NOREPLY = 5,
        
        CF_NOREACH = 6,
        
        CB_ALL = 7,
        
        CB_ALL_OUT = 8,
        
        CB_OUT_INTER = 9,
        
        CB_OUT_INTER_EXC_HOME = 10,
        
        CB_ALL_IN = 11,
        
        CB_ALL_IN_ROAM = 12,
        
        CB_OUT_BARR_SERV = 13,
        
        CB_IN_BARR_SERV = 14,
        
        CALL_WAITING = 15,
        
        CLIP = 16,
        
        Clir = 17,
        
        COLP = 18,
        
        COLR = 19,
    }
}
