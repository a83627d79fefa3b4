namespace Messenger
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    // Types the part's files use and declare nowhere. IMsgrObject's members are the ones
    // MsgrObjectClass implements explicitly, with the DispIds IMsgrObject2 repeats for them; the
    // code gives no Guid for it, nor any Guid or member for the window and session interfaces.
    // The coclass interfaces carry their default interface's Guid.
    public interface IMsgrObject
    {
        [DispId(100)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IMsgrUser CreateUser([In, MarshalAs(UnmanagedType.BStr)] string bstrLogonName, [In, MarshalAs(UnmanagedType.Interface)] IMsgrService pService);

        [DispId(0x68)]
        void Logon([In, MarshalAs(UnmanagedType.BStr)] string bstrUser, [In, MarshalAs(UnmanagedType.BStr)] string bstrPassword, [In, MarshalAs(UnmanagedType.Interface)] IMsgrService pService);

        [DispId(0x69)]
        void Logoff();

        IMsgrUsers this[[In] MLIST MLIST] { [return: MarshalAs(UnmanagedType.Interface)] get; }

        string LocalLogonName { [return: MarshalAs(UnmanagedType.BStr)] get; }

        string LocalFriendlyName { [return: MarshalAs(UnmanagedType.BStr)] get; }

        MSTATE LocalState { get; [param: In] set; }

        MMSGPRIVACY MessagePrivacy { get; [param: In] set; }

        MPROMPT Prompt { get; [param: In] set; }

        [DispId(0x6c)]
        int SendAppInvite([In, MarshalAs(UnmanagedType.Interface)] IMsgrUser pUser, [In] int lCookie, [In, MarshalAs(UnmanagedType.BStr)] string bstrAppGUID, [In, MarshalAs(UnmanagedType.BStr)] string bstrAppName, [In, MarshalAs(UnmanagedType.BStr)] string bstrAppURL, [In] int lInviteType, [In] MMSGTYPE mmtType);

        [DispId(0x6d)]
        int SendAppInviteAccept([In, MarshalAs(UnmanagedType.Interface)] IMsgrUser pUser, [In] int lCookie, [In] int lInviteType, [In] MMSGTYPE mmtType);

        [DispId(110)]
        int SendAppInviteCancel([In, MarshalAs(UnmanagedType.Interface)] IMsgrUser pUser, [In] int lCookie, [In] int hrReason, [In] MMSGTYPE mmtType);

        [DispId(0x6f)]
        int FindUser([In, MarshalAs(UnmanagedType.BStr)] string bstrFirstName, [In, MarshalAs(UnmanagedType.BStr)] string bstrLastName, [In, MarshalAs(UnmanagedType.BStr)] string bstrCity, [In, MarshalAs(UnmanagedType.BStr)] string bstrState, [In, MarshalAs(UnmanagedType.BStr)] string bstrCountry);

        [DispId(0x70)]
        int SendInviteMail([In, MarshalAs(UnmanagedType.BStr)] string bstrEmailAddress, [In] int lFindCookie, [In] int lFindIndex, [In] int lLCID);

        [DispId(0x71)]
        int RequestURLPost([In] MURLTYPE muType, [In, MarshalAs(UnmanagedType.BStr)] string bstrAdditionalInfo);

        IMsgrIMSessions IMSessions { [return: MarshalAs(UnmanagedType.Interface)] get; }

        [DispId(0x72)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IMsgrIMSession CreateIMSession([In, MarshalAs(UnmanagedType.Struct)] object vUser);

        [DispId(0x73)]
        void SessionRequestAccept([In, MarshalAs(UnmanagedType.Interface)] IMsgrIMSession pIMsgrIMSession, [In] int hrReason);

        [DispId(0x74)]
        void SessionRequestCancel([In, MarshalAs(UnmanagedType.Interface)] IMsgrIMSession pIMsgrIMSession, [In] int hrReason);

        IMsgrServices Services { [return: MarshalAs(UnmanagedType.Interface)] get; }
    }

    public interface IMessengerIMWindow
    {
    }

    public interface IMessengerIMWindows
    {
    }

    public interface IMsgrIMSession
    {
    }

    public interface IMsgrIMSessions
    {
    }

    [ComImport]
    [Guid("28E28123-7DC5-45D3-860E-8EE1C3681BD5")]
    [CoClass(typeof(MessengerAppClass))]
    public interface MessengerApp : IMessengerApp3
    {
    }

    [ComImport]
    [Guid("218CB455-20B6-11D2-8E17-0000F803A446")]
    [CoClass(typeof(MsgrObjectClass))]
    public interface MsgrObject : IMsgrObject2, DMsgrObjectEvents_Event
    {
    }

    [ComEventInterface(typeof(DMsgrObjectEvents), typeof(DMsgrObjectEvents_EventProvider))]
    [ComVisible(false)]
    public interface DMsgrObjectEvents_Event
    {
        event DMsgrObjectEvents_OnLogonResultEventHandler OnLogonResult;

        event DMsgrObjectEvents_OnLogoffEventHandler OnLogoff;

        event DMsgrObjectEvents_OnServiceLogoffEventHandler OnServiceLogoff;

        event DMsgrObjectEvents_OnListAddResultEventHandler OnListAddResult;

        event DMsgrObjectEvents_OnListRemoveResultEventHandler OnListRemoveResult;

        event DMsgrObjectEvents_OnMessagePrivacyChangeResultEventHandler OnMessagePrivacyChangeResult;

        event DMsgrObjectEvents_OnPromptChangeResultEventHandler OnPromptChangeResult;

        event DMsgrObjectEvents_OnUserFriendlyNameChangeResultEventHandler OnUserFriendlyNameChangeResult;

        event DMsgrObjectEvents_OnUserStateChangedEventHandler OnUserStateChanged;

        event DMsgrObjectEvents_OnTextReceivedEventHandler OnTextReceived;

        event DMsgrObjectEvents_OnSPMessageReceivedEventHandler OnSPMessageReceived;

        event DMsgrObjectEvents_OnLocalFriendlyNameChangeResultEventHandler OnLocalFriendlyNameChangeResult;

        event DMsgrObjectEvents_OnLocalStateChangeResultEventHandler OnLocalStateChangeResult;

        event DMsgrObjectEvents_OnAppInviteReceivedEventHandler OnAppInviteReceived;

        event DMsgrObjectEvents_OnAppInviteAcceptedEventHandler OnAppInviteAccepted;

        event DMsgrObjectEvents_OnAppInviteCancelledEventHandler OnAppInviteCancelled;

        event DMsgrObjectEvents_OnSendResultEventHandler OnSendResult;

        event DMsgrObjectEvents_OnNewerClientAvailableEventHandler OnNewerClientAvailable;

        event DMsgrObjectEvents_OnFindResultEventHandler OnFindResult;

        event DMsgrObjectEvents_OnInviteMailResultEventHandler OnInviteMailResult;

        event DMsgrObjectEvents_OnRequestURLResultEventHandler OnRequestURLResult;

        event DMsgrObjectEvents_OnSessionStateChangeEventHandler OnSessionStateChange;

        event DMsgrObjectEvents_OnUserJoinEventHandler OnUserJoin;

        event DMsgrObjectEvents_OnUserLeaveEventHandler OnUserLeave;

        event DMsgrObjectEvents_OnUserDroppedEventHandler OnUserDropped;

        event DMsgrObjectEvents_OnNewSessionRequestEventHandler OnNewSessionRequest;

        event DMsgrObjectEvents_OnInviteUserEventHandler OnInviteUser;

        event DMsgrObjectEvents_OnPrimaryServiceChangedEventHandler OnPrimaryServiceChanged;

        event DMsgrObjectEvents_OnAppShutdownEventHandler OnAppShutdown;

        event DMsgrObjectEvents_OnUnreadEmailChangedEventHandler OnUnreadEmailChanged;

        event DMsgrObjectEvents_OnRequestURLPostResultEventHandler OnRequestURLPostResult;

        event DMsgrObjectEvents_OnTrustChangedEventHandler OnTrustChanged;

        event DMsgrObjectEvents_OnFileTransferInviteReceivedEventHandler OnFileTransferInviteReceived;

        event DMsgrObjectEvents_OnFileTransferInviteAcceptedEventHandler OnFileTransferInviteAccepted;

        event DMsgrObjectEvents_OnFileTransferInviteCancelledEventHandler OnFileTransferInviteCancelled;

        event DMsgrObjectEvents_OnFileTransferCancelledEventHandler OnFileTransferCancelled;

        event DMsgrObjectEvents_OnFileTransferStatusChangeEventHandler OnFileTransferStatusChange;

        event DMsgrObjectEvents_OnLocalPropertyChangeResultEventHandler OnLocalPropertyChangeResult;

        event DMsgrObjectEvents_OnBuddyPropertyChangeResultEventHandler OnBuddyPropertyChangeResult;

        event DMsgrObjectEvents_OnNotificationReceivedEventHandler OnNotificationReceived;
    }

    public partial class MsgrObjectClass
    {

        public virtual extern event DMsgrObjectEvents_OnLogonResultEventHandler OnLogonResult;

        public virtual extern event DMsgrObjectEvents_OnLogoffEventHandler OnLogoff;

        public virtual extern event DMsgrObjectEvents_OnServiceLogoffEventHandler OnServiceLogoff;

        public virtual extern event DMsgrObjectEvents_OnListAddResultEventHandler OnListAddResult;

        public virtual extern event DMsgrObjectEvents_OnListRemoveResultEventHandler OnListRemoveResult;

        public virtual extern event DMsgrObjectEvents_OnMessagePrivacyChangeResultEventHandler OnMessagePrivacyChangeResult;

        public virtual extern event DMsgrObjectEvents_OnPromptChangeResultEventHandler OnPromptChangeResult;

        public virtual extern event DMsgrObjectEvents_OnUserFriendlyNameChangeResultEventHandler OnUserFriendlyNameChangeResult;

        public virtual extern event DMsgrObjectEvents_OnUserStateChangedEventHandler OnUserStateChanged;

        public virtual extern event DMsgrObjectEvents_OnTextReceivedEventHandler OnTextReceived;

        public virtual extern event DMsgrObjectEvents_OnSPMessageReceivedEventHandler OnSPMessageReceived;

        public virtual extern event DMsgrObjectEvents_OnLocalFriendlyNameChangeResultEventHandler OnLocalFriendlyNameChangeResult;

        public virtual extern event DMsgrObjectEvents_OnLocalStateChangeResultEventHandler OnLocalStateChangeResult;

        public virtual extern event DMsgrObjectEvents_OnAppInviteReceivedEventHandler OnAppInviteReceived;

        public virtual extern event DMsgrObjectEvents_OnAppInviteAcceptedEventHandler OnAppInviteAccepted;

        public virtual extern event DMsgrObjectEvents_OnAppInviteCancelledEventHandler OnAppInviteCancelled;

        public virtual extern event DMsgrObjectEvents_OnSendResultEventHandler OnSendResult;

        public virtual extern event DMsgrObjectEvents_OnNewerClientAvailableEventHandler OnNewerClientAvailable;

        public virtual extern event DMsgrObjectEvents_OnFindResultEventHandler OnFindResult;

        public virtual extern event DMsgrObjectEvents_OnInviteMailResultEventHandler OnInviteMailResult;

        public virtual extern event DMsgrObjectEvents_OnRequestURLResultEventHandler OnRequestURLResult;

        public virtual extern event DMsgrObjectEvents_OnSessionStateChangeEventHandler OnSessionStateChange;

        public virtual extern event DMsgrObjectEvents_OnUserJoinEventHandler OnUserJoin;

        public virtual extern event DMsgrObjectEvents_OnUserLeaveEventHandler OnUserLeave;

        public virtual extern event DMsgrObjectEvents_OnUserDroppedEventHandler OnUserDropped;

        public virtual extern event DMsgrObjectEvents_OnNewSessionRequestEventHandler OnNewSessionRequest;

        public virtual extern event DMsgrObjectEvents_OnInviteUserEventHandler OnInviteUser;

        public virtual extern event DMsgrObjectEvents_OnPrimaryServiceChangedEventHandler OnPrimaryServiceChanged;

        public virtual extern event DMsgrObjectEvents_OnAppShutdownEventHandler OnAppShutdown;

        public virtual extern event DMsgrObjectEvents_OnUnreadEmailChangedEventHandler OnUnreadEmailChanged;

        public virtual extern event DMsgrObjectEvents_OnRequestURLPostResultEventHandler OnRequestURLPostResult;

        public virtual extern event DMsgrObjectEvents_OnTrustChangedEventHandler OnTrustChanged;

        public virtual extern event DMsgrObjectEvents_OnFileTransferInviteReceivedEventHandler OnFileTransferInviteReceived;

        public virtual extern event DMsgrObjectEvents_OnFileTransferInviteAcceptedEventHandler OnFileTransferInviteAccepted;

        public virtual extern event DMsgrObjectEvents_OnFileTransferInviteCancelledEventHandler OnFileTransferInviteCancelled;

        public virtual extern event DMsgrObjectEvents_OnFileTransferCancelledEventHandler OnFileTransferCancelled;

        public virtual extern event DMsgrObjectEvents_OnFileTransferStatusChangeEventHandler OnFileTransferStatusChange;

        public virtual extern event DMsgrObjectEvents_OnLocalPropertyChangeResultEventHandler OnLocalPropertyChangeResult;

        public virtual extern event DMsgrObjectEvents_OnBuddyPropertyChangeResultEventHandler OnBuddyPropertyChangeResult;

        public virtual extern event DMsgrObjectEvents_OnNotificationReceivedEventHandler OnNotificationReceived;
    }

    [ComVisible(false)]
    public delegate void DMsgrObjectEvents_OnLogonResultEventHandler([In] int hr, [In, MarshalAs(UnmanagedType.Interface)] IMsgrService pService);

    [ComVisible(false)]
    public delegate void DMsgrObjectEvents_OnLogoffEventHandler();

    [ComVisible(false)]
    public delegate void DMsgrObjectEvents_OnServiceLogoffEventHandler([In] int hr, [In, MarshalAs(UnmanagedType.Interface)] IMsgrService pService);

    [ComVisible(false)]
    public delegate void DMsgrObjectEvents_OnListAddResultEventHandler([In] int hr, [In] MLIST MLIST, [In, MarshalAs(UnmanagedType.Interface)] IMsgrUser pUser);

    [ComVisible(false)]
    public delegate void DMsgrObjectEvents_OnListRemoveResultEventHandler([In] int hr, [In] MLIST MLIST, [In, MarshalAs(UnmanagedType.Interface)] IMsgrUser pUser);

    [ComVisible(false)]
    public delegate void DMsgrObjectEvents_OnMessagePrivacyChangeResultEventHandler([In] int hr, [In] MMSGPRIVACY mmpSetting, [In, MarshalAs(UnmanagedType.Interface)] IMsgrService pService);

    [ComVisible(false)]
    public delegate void DMsgrObjectEvents_OnPromptChangeResultEventHandler([In] int hr, [In] MPROMPT mpSetting, [In, MarshalAs(UnmanagedType.Interface)] IMsgrService pService);

    [ComVisible(false)]
    public delegate void DMsgrObjectEvents_OnUserFriendlyNameChangeResultEventHandler([In] int hr, [In, MarshalAs(UnmanagedType.Interface)] IMsgrUser pUser, [In, MarshalAs(UnmanagedType.BStr)] string bstrPrevFriendlyName);

    [ComVisible(false)]
    public delegate void DMsgrObjectEvents_OnUserStateChangedEventHandler([In, MarshalAs(UnmanagedType.Interface)] IMsgrUser pUser, [In] MSTATE mPrevState, [In, Out] ref bool pfEnableDefault);

    [ComVisible(false)]
    public delegate void DMsgrObjectEvents_OnTextReceivedEventHandler([In, MarshalAs(UnmanagedType.Interface)] IMsgrIMSession pIMSession, [In, MarshalAs(UnmanagedType.Interface)] IMsgrUser pSourceUser, [In, MarshalAs(UnmanagedType.BStr)] string bstrMsgHeader, [In, MarshalAs(UnmanagedType.BStr)] string bstrMsgText, [In, Out] ref bool pfEnableDefault);

    [ComVisible(false)]
    public delegate void DMsgrObjectEvents_OnSPMessageReceivedEventHandler([In, MarshalAs(UnmanagedType.BStr)] string bstrMsgHeader, [In, MarshalAs(UnmanagedType.BStr)] string bstrMsgText, [In, MarshalAs(UnmanagedType.Interface)] IMsgrService pService);

    [ComVisible(false)]
    public delegate void DMsgrObjectEvents_OnLocalFriendlyNameChangeResultEventHandler([In] int hr, [In, MarshalAs(UnmanagedType.Interface)] IMsgrService pService, [In, MarshalAs(UnmanagedType.BStr)] string bstrPrevFriendlyName);

    [ComVisible(false)]
    public delegate void DMsgrObjectEvents_OnLocalStateChangeResultEventHandler([In] int hr, [In] MSTATE mLocalState, [In, MarshalAs(UnmanagedType.Interface)] IMsgrService pService);

    [ComVisible(false)]
    public delegate void DMsgrObjectEvents_OnSendResultEventHandler([In] int hr, [In] int lCookie);

    [ComVisible(false)]
    public delegate void DMsgrObjectEvents_OnNewerClientAvailableEventHandler([In, MarshalAs(UnmanagedType.BStr)] string bstrDownloadUrl, [In, MarshalAs(UnmanagedType.BStr)] string bstrFallbackUrl, [In] int lUpdateFlags);

    [ComVisible(false)]
    public delegate void DMsgrObjectEvents_OnFindResultEventHandler([In] int hr, [In] int lCookie, [In] int lFindIndex, [In] int lTotalResults, [In, MarshalAs(UnmanagedType.BStr)] string bstrEmailAddress, [In, MarshalAs(UnmanagedType.BStr)] string bstrFirstName, [In, MarshalAs(UnmanagedType.BStr)] string bstrLastName, [In, MarshalAs(UnmanagedType.BStr)] string bstrCity, [In, MarshalAs(UnmanagedType.BStr)] string bstrState, [In, MarshalAs(UnmanagedType.BStr)] string bstrCountry);

    [ComVisible(false)]
    public delegate void DMsgrObjectEvents_OnInviteMailResultEventHandler([In] int hr, [In] int lCookie);

    [ComVisible(false)]
    public delegate void DMsgrObjectEvents_OnRequestURLResultEventHandler([In] int hr, [In] int lCookie, [In] MURLTYPE muType, [In, MarshalAs(UnmanagedType.BStr)] string bstrURL);

    [ComVisible(false)]
    public delegate void DMsgrObjectEvents_OnSessionStateChangeEventHandler([In, MarshalAs(UnmanagedType.Interface)] IMsgrIMSession pIMSession, [In] SSTATE sPrevState);

    [ComVisible(false)]
    public delegate void DMsgrObjectEvents_OnUserJoinEventHandler([In, MarshalAs(UnmanagedType.Interface)] IMsgrUser pIMsgrUser, [In, MarshalAs(UnmanagedType.Interface)] IMsgrIMSession pIMSession);

    [ComVisible(false)]
    public delegate void DMsgrObjectEvents_OnUserLeaveEventHandler([In, MarshalAs(UnmanagedType.Interface)] IMsgrUser pIMsgrUser, [In, MarshalAs(UnmanagedType.Interface)] IMsgrIMSession pIMSession);

    [ComVisible(false)]
    public delegate void DMsgrObjectEvents_OnUserDroppedEventHandler([In] int hr, [In, MarshalAs(UnmanagedType.Interface)] IMsgrUser pIMsgrUser, [In, MarshalAs(UnmanagedType.Interface)] IMsgrIMSession pIMSession);

    [ComVisible(false)]
    public delegate void DMsgrObjectEvents_OnNewSessionRequestEventHandler([In, MarshalAs(UnmanagedType.Interface)] IMsgrUser pRequestUser, [In, MarshalAs(UnmanagedType.Interface)] IMsgrIMSession pIMSession, [In, Out] ref bool pfEnableDefault);

    [ComVisible(false)]
    public delegate void DMsgrObjectEvents_OnInviteUserEventHandler([In, MarshalAs(UnmanagedType.Interface)] IMsgrUser pIMsgrUser, [In, MarshalAs(UnmanagedType.Interface)] IMsgrIMSession pIMSession, [In] int hr);

    [ComVisible(false)]
    public delegate void DMsgrObjectEvents_OnPrimaryServiceChangedEventHandler([In, MarshalAs(UnmanagedType.Interface)] IMsgrService pService);

    [ComVisible(false)]
    public delegate void DMsgrObjectEvents_OnUnreadEmailChangedEventHandler([In] MFOLDER MFOLDER, [In] int cUnreadEmail, [In, Out] ref bool pfEnableDefault);

    [ComVisible(false)]
    public delegate void DMsgrObjectEvents_OnRequestURLPostResultEventHandler([In] int hr, [In] int lCookie, [In] MURLTYPE muType, [In, MarshalAs(UnmanagedType.BStr)] string bstrURLPost);

    [ComVisible(false)]
    public delegate void DMsgrObjectEvents_OnTrustChangedEventHandler();

    [ComVisible(false)]
    public delegate void DMsgrObjectEvents_OnFileTransferInviteReceivedEventHandler([In, MarshalAs(UnmanagedType.Interface)] IMsgrUser pUser, [In] int lCookie, [In, MarshalAs(UnmanagedType.BStr)] string bstrFileName, [In] int lFileSize, [In, Out] ref bool pfEnableDefault);

    [ComVisible(false)]
    public delegate void DMsgrObjectEvents_OnFileTransferInviteAcceptedEventHandler([In, MarshalAs(UnmanagedType.Interface)] IMsgrUser pUser, [In] int lCookie, [In, Out] ref bool pfEnableDefault);

    [ComVisible(false)]
    public delegate void DMsgrObjectEvents_OnFileTransferInviteCancelledEventHandler([In, MarshalAs(UnmanagedType.Interface)] IMsgrUser pUser, [In] int lCookie, [In] int hrReason, [In, Out] ref bool pfEnableDefault);

    [ComVisible(false)]
    public delegate void DMsgrObjectEvents_OnFileTransferCancelledEventHandler([In, MarshalAs(UnmanagedType.Interface)] IMsgrUser pUser, [In] int lCookie, [In] int hrReason, [In, Out] ref bool pfEnableDefault);

    [ComVisible(false)]
    public delegate void DMsgrObjectEvents_OnFileTransferStatusChangeEventHandler([In, MarshalAs(UnmanagedType.Interface)] IMsgrUser pUser, [In] int lCookie, [In] int lStatus, [In] int hr, [In, Out] ref bool pfEnableDefault);

    [ComVisible(false)]
    public delegate void DMsgrObjectEvents_OnLocalPropertyChangeResultEventHandler([In] int hr, [In] MUSERPROPERTY ePropType, [In, MarshalAs(UnmanagedType.Struct)] object vPropVal, [In, MarshalAs(UnmanagedType.Interface)] IMsgrService pService);

    [ComVisible(false)]
    public delegate void DMsgrObjectEvents_OnNotificationReceivedEventHandler([In, MarshalAs(UnmanagedType.BStr)] string bstrNotification, [In, MarshalAs(UnmanagedType.Interface)] IMsgrService pService);
}
