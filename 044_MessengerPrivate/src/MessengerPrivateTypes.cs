namespace MessengerPrivate
{
    using System.Runtime.InteropServices;

    // The two source interfaces carry the Guids their providers ask the connection point for;
    // their methods and parameters are the ones their sink helpers implement, and the code gives
    // no DispIds for them nor any value of SESSION_STATE.
    [ComImport]
    [Guid("1847A74F-2E7F-43AF-B7F9-55A4DE3276F5")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface DMsgrSessionEvents
    {
        void OnSendError(int errorCode);

        void OnContextData(string contextData);

        void BeforeAppLaunch(ref bool enableDefault);

        void OnReadyToLaunch();

        void OnTermination(int resultCode, string appName);

        void OnCancelled(string data);

        void OnDeclined(string data);

        void OnAccepted(string data);

        void OnAppNotPresent(string appName, string appUrl);

        void OnStateChanged(SESSION_STATE previousState);
    }

    [ComImport]
    [Guid("52AC8B62-8F88-46CA-902A-1F9106B0A9F4")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface DMsgrSessionManagerEvents
    {
        void OnAppShutdown();

        void OnLockEnable(bool a);

        void OnLockResult(int a, bool b);

        void OnLockChallenge(int a, string b);

        void OnAppUnRegistered(string a);

        void OnAppRegistered(string a);

        void OnInvitation(object a, string b, ref bool c);
    }

    public enum SESSION_STATE
    {
    }

    [ComVisible(false)]
    public delegate void DMsgrSessionEvents_OnSendErrorEventHandler(int errorCode);

    [ComVisible(false)]
    public delegate void DMsgrSessionEvents_OnContextDataEventHandler(string contextData);

    [ComVisible(false)]
    public delegate void DMsgrSessionEvents_BeforeAppLaunchEventHandler(ref bool enableDefault);

    [ComVisible(false)]
    public delegate void DMsgrSessionEvents_OnReadyToLaunchEventHandler();

    [ComVisible(false)]
    public delegate void DMsgrSessionEvents_OnTerminationEventHandler(int resultCode, string appName);

    [ComVisible(false)]
    public delegate void DMsgrSessionEvents_OnCancelledEventHandler(string data);

    [ComVisible(false)]
    public delegate void DMsgrSessionEvents_OnDeclinedEventHandler(string data);

    [ComVisible(false)]
    public delegate void DMsgrSessionEvents_OnAcceptedEventHandler(string data);

    [ComVisible(false)]
    public delegate void DMsgrSessionEvents_OnAppNotPresentEventHandler(string appName, string appUrl);

    [ComVisible(false)]
    public delegate void DMsgrSessionEvents_OnStateChangedEventHandler(SESSION_STATE previousState);

    [ComVisible(false)]
    public delegate void DMsgrSessionManagerEvents_OnAppShutdownEventHandler();

    [ComVisible(false)]
    public delegate void DMsgrSessionManagerEvents_OnLockEnableEventHandler(bool a);

    [ComVisible(false)]
    public delegate void DMsgrSessionManagerEvents_OnLockResultEventHandler(int a, bool b);

    [ComVisible(false)]
    public delegate void DMsgrSessionManagerEvents_OnLockChallengeEventHandler(int a, string b);

    [ComVisible(false)]
    public delegate void DMsgrSessionManagerEvents_OnAppUnRegisteredEventHandler(string a);

    [ComVisible(false)]
    public delegate void DMsgrSessionManagerEvents_OnAppRegisteredEventHandler(string a);

    [ComVisible(false)]
    public delegate void DMsgrSessionManagerEvents_OnInvitationEventHandler(object a, string b, ref bool c);

    [ComEventInterface(typeof(DMsgrSessionEvents), typeof(DMsgrSessionEvents_EventProvider))]
    [ComVisible(false)]
    public interface DMsgrSessionEvents_Event
    {
        event DMsgrSessionEvents_OnSendErrorEventHandler OnSendError;

        event DMsgrSessionEvents_OnContextDataEventHandler OnContextData;

        event DMsgrSessionEvents_BeforeAppLaunchEventHandler BeforeAppLaunch;

        event DMsgrSessionEvents_OnReadyToLaunchEventHandler OnReadyToLaunch;

        event DMsgrSessionEvents_OnTerminationEventHandler OnTermination;

        event DMsgrSessionEvents_OnCancelledEventHandler OnCancelled;

        event DMsgrSessionEvents_OnDeclinedEventHandler OnDeclined;

        event DMsgrSessionEvents_OnAcceptedEventHandler OnAccepted;

        event DMsgrSessionEvents_OnAppNotPresentEventHandler OnAppNotPresent;

        event DMsgrSessionEvents_OnStateChangedEventHandler OnStateChanged;
    }

    [ComEventInterface(typeof(DMsgrSessionManagerEvents), typeof(DMsgrSessionManagerEvents_EventProvider))]
    [ComVisible(false)]
    public interface DMsgrSessionManagerEvents_Event
    {
        event DMsgrSessionManagerEvents_OnAppShutdownEventHandler OnAppShutdown;

        event DMsgrSessionManagerEvents_OnLockEnableEventHandler OnLockEnable;

        event DMsgrSessionManagerEvents_OnLockResultEventHandler OnLockResult;

        event DMsgrSessionManagerEvents_OnLockChallengeEventHandler OnLockChallenge;

        event DMsgrSessionManagerEvents_OnAppUnRegisteredEventHandler OnAppUnRegistered;

        event DMsgrSessionManagerEvents_OnAppRegisteredEventHandler OnAppRegistered;

        event DMsgrSessionManagerEvents_OnInvitationEventHandler OnInvitation;
    }

    [ComEventInterface(typeof(DMessengerPrivateEvents), typeof(DMessengerPrivateEvents_EventProvider))]
    [ComVisible(false)]
    public interface DMessengerPrivateEvents_Event
    {
        event DMessengerPrivateEvents_OnLockEnableEventHandler OnLockEnable;

        event DMessengerPrivateEvents_OnAlertReceivedEventHandler OnAlertReceived;

        event DMessengerPrivateEvents_OnLockChallengeEventHandler OnLockChallenge;

        event DMessengerPrivateEvents_OnLockResultEventHandler OnLockResult;

        event DMessengerPrivateEvents_OnContactListAddEventHandler OnContactListAdd;
    }


    sealed partial class DMsgrSessionManagerEvents_EventProvider
    {
        event DMsgrSessionManagerEvents_OnAppShutdownEventHandler DMsgrSessionManagerEvents_Event.OnAppShutdown
        {
            add { this.add_OnAppShutdown(value); }
            remove { this.remove_OnAppShutdown(value); }
        }

        event DMsgrSessionManagerEvents_OnLockEnableEventHandler DMsgrSessionManagerEvents_Event.OnLockEnable
        {
            add { this.add_OnLockEnable(value); }
            remove { this.remove_OnLockEnable(value); }
        }

        event DMsgrSessionManagerEvents_OnLockResultEventHandler DMsgrSessionManagerEvents_Event.OnLockResult
        {
            add { this.add_OnLockResult(value); }
            remove { this.remove_OnLockResult(value); }
        }

        event DMsgrSessionManagerEvents_OnLockChallengeEventHandler DMsgrSessionManagerEvents_Event.OnLockChallenge
        {
            add { this.add_OnLockChallenge(value); }
            remove { this.remove_OnLockChallenge(value); }
        }

        event DMsgrSessionManagerEvents_OnAppUnRegisteredEventHandler DMsgrSessionManagerEvents_Event.OnAppUnRegistered
        {
            add { this.add_OnAppUnRegistered(value); }
            remove { this.remove_OnAppUnRegistered(value); }
        }

        event DMsgrSessionManagerEvents_OnAppRegisteredEventHandler DMsgrSessionManagerEvents_Event.OnAppRegistered
        {
            add { this.add_OnAppRegistered(value); }
            remove { this.remove_OnAppRegistered(value); }
        }

        event DMsgrSessionManagerEvents_OnInvitationEventHandler DMsgrSessionManagerEvents_Event.OnInvitation
        {
            add { this.add_OnInvitation(value); }
            remove { this.remove_OnInvitation(value); }
        }

        ~DMsgrSessionManagerEvents_EventProvider()
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((this.m_ConnectionPoint != null))
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1))
                    {
                        DMsgrSessionManagerEvents_SinkHelper sinkHelper = ((DMsgrSessionManagerEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                    }
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                    this.m_ConnectionPoint = null;
                    this.m_aEventSinkHelpers = null;
                }
            }
            catch (System.Exception)
            {
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
    }


    sealed partial class DMessengerPrivateEvents_EventProvider
    {
        event DMessengerPrivateEvents_OnLockEnableEventHandler DMessengerPrivateEvents_Event.OnLockEnable
        {
            add { this.add_OnLockEnable(value); }
            remove { this.remove_OnLockEnable(value); }
        }

        event DMessengerPrivateEvents_OnAlertReceivedEventHandler DMessengerPrivateEvents_Event.OnAlertReceived
        {
            add { this.add_OnAlertReceived(value); }
            remove { this.remove_OnAlertReceived(value); }
        }

        event DMessengerPrivateEvents_OnLockChallengeEventHandler DMessengerPrivateEvents_Event.OnLockChallenge
        {
            add { this.add_OnLockChallenge(value); }
            remove { this.remove_OnLockChallenge(value); }
        }

        event DMessengerPrivateEvents_OnLockResultEventHandler DMessengerPrivateEvents_Event.OnLockResult
        {
            add { this.add_OnLockResult(value); }
            remove { this.remove_OnLockResult(value); }
        }

        event DMessengerPrivateEvents_OnContactListAddEventHandler DMessengerPrivateEvents_Event.OnContactListAdd
        {
            add { this.add_OnContactListAdd(value); }
            remove { this.remove_OnContactListAdd(value); }
        }

        ~DMessengerPrivateEvents_EventProvider()
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((this.m_ConnectionPoint != null))
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1))
                    {
                        DMessengerPrivateEvents_SinkHelper sinkHelper = ((DMessengerPrivateEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                    }
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                    this.m_ConnectionPoint = null;
                    this.m_aEventSinkHelpers = null;
                }
            }
            catch (System.Exception)
            {
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
    }
}
