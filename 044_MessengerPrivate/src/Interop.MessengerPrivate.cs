/*
 * Connects COM connection-point events for a session to .NET delegates, and declares a dispatch
 * event interface with matching delegate types. DMsgrSessionEvents_EventProvider holds a
 * connection-point container and looks up the connection point only when the first handler is
 * subscribed. Each subscription creates its own DMsgrSessionEvents_SinkHelper, advises it on that
 * connection point, and keeps it in a list together with its cookie and its one handler. When the
 * COM source calls a sink method, the helper forwards the call to that handler if it is set.
 * Removing the last helper, or calling Dispose, unadvises and releases the connection point, so a
 * later subscription looks it up again; every add, remove and Dispose path locks the provider
 * instance.
 */
namespace MessengerPrivate
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// Sink object handed to the connection point through Advise. With ClassInterfaceType.None no
    /// class interface is generated, so COM reaches it only through DMsgrSessionEvents. The
    /// provider creates one helper per subscribed handler and sets exactly one of its delegate
    /// fields. The source still calls every event method on every advised helper, so each method
    /// checks its own field and does nothing when that field is null.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class DMsgrSessionEvents_SinkHelper : DMsgrSessionEvents
    {
        /// <summary>
        /// The ten delegate fields are public so the provider can assign them after construction; a
        /// helper made by the provider holds a non-null value in only one of them.
        /// </summary>
        public DMsgrSessionEvents_OnSendErrorEventHandler m_OnSendErrorDelegate;
        
        public DMsgrSessionEvents_OnContextDataEventHandler m_OnContextDataDelegate;
        
        public DMsgrSessionEvents_BeforeAppLaunchEventHandler m_BeforeAppLaunchDelegate;

        public DMsgrSessionEvents_OnReadyToLaunchEventHandler m_OnReadyToLaunchDelegate;
        
        public DMsgrSessionEvents_OnTerminationEventHandler m_OnTerminationDelegate;
        
        public DMsgrSessionEvents_OnCancelledEventHandler m_OnCancelledDelegate;
        
        public DMsgrSessionEvents_OnDeclinedEventHandler m_OnDeclinedDelegate;
        
        public DMsgrSessionEvents_OnAcceptedEventHandler m_OnAcceptedDelegate;
        
        public DMsgrSessionEvents_OnAppNotPresentEventHandler m_OnAppNotPresentDelegate;

        public DMsgrSessionEvents_OnStateChangedEventHandler m_OnStateChangedDelegate;
        
        /// <summary>
        /// Cookie returned by IConnectionPoint.Advise for this helper. The provider hands it back
        /// to Unadvise when the handler is removed or the provider is disposed, so it must be
        /// stored before the helper goes into the list.
        /// </summary>
        public int m_dwCookie;
        
        /// <summary>
        /// Entry point the COM source calls; it passes errorCode on only when this helper was
        /// created for an OnSendError subscription.
        /// </summary>
        public void OnSendError(int errorCode)
        {
            if ((this.m_OnSendErrorDelegate != null))
            {
                this.m_OnSendErrorDelegate(errorCode);
            }
        }
        
        /// <summary>
        /// Forwards the context string unchanged; for a helper subscribed to another event this is
        /// a no-op.
        /// </summary>
        public void OnContextData(string contextData)
        {
            if ((this.m_OnContextDataDelegate != null))
            {
                this.m_OnContextDataDelegate(contextData);
            }
        }
        
        /// <summary>
        /// enableDefault is passed by reference to the handler, so a value the handler assigns
        /// flows back to the COM caller through this ref parameter. With no handler set, the
        /// caller's value is left as it was.
        /// </summary>
        public void BeforeAppLaunch(ref bool enableDefault)
        {
            if ((this.m_BeforeAppLaunchDelegate != null))
            {
                this.m_BeforeAppLaunchDelegate(ref enableDefault);
            }
        }
        
        /// <summary>
        /// Carries no arguments; only the fact that the event fired reaches the handler.
        /// </summary>
        public void OnReadyToLaunch()
        {
            if ((this.m_OnReadyToLaunchDelegate != null))
            {
                this.m_OnReadyToLaunchDelegate();
            }
        }
        
        /// <summary>
        /// Passes both the result code and the application name straight through, in the same
        /// order.
        /// </summary>
        public void OnTermination(int resultCode, string appName)
        {
            if ((this.m_OnTerminationDelegate != null))
            {
                this.m_OnTerminationDelegate(resultCode, appName);
            }
        }
        
        /// <summary>
        /// OnCancelled, OnDeclined and OnAccepted share one shape: a single string forwarded to the
        /// matching handler.
        /// </summary>
        public void OnCancelled(string data)
        {
            if ((this.m_OnCancelledDelegate != null))
            {
                this.m_OnCancelledDelegate(data);
            }
        }
        
        public void OnDeclined(string data)
        {
            if ((this.m_OnDeclinedDelegate != null))
            {
                this.m_OnDeclinedDelegate(data);
            }
        }
        
        public void OnAccepted(string data)
        {
            if ((this.m_OnAcceptedDelegate != null))
            {
                this.m_OnAcceptedDelegate(data);
            }
        }
        
        /// <summary>
        /// Forwards the application name and URL as received; no check or conversion is done here.
        /// </summary>
        public void OnAppNotPresent(string appName, string appUrl)
        {
            if ((this.m_OnAppNotPresentDelegate != null))
            {
                this.m_OnAppNotPresentDelegate(appName, appUrl);
            }
        }
        
        /// <summary>
        /// The argument is the state the session had before the change, as delivered by the source.
        /// </summary>
        public void OnStateChanged(SESSION_STATE previousState)
        {
            if ((this.m_OnStateChangedDelegate != null))
            {
                this.m_OnStateChangedDelegate(previousState);
            }
        }
        
        /// <summary>
        /// Internal, so only this assembly creates helpers; in practice the provider's add
        /// accessors do. Every field starts at zero or null, the same values the runtime assigns,
        /// so a fresh helper ignores all events until the provider sets one delegate.
        /// </summary>
        internal DMsgrSessionEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_OnSendErrorDelegate = null;
            this.m_OnContextDataDelegate = null;
            this.m_BeforeAppLaunchDelegate = null;
            this.m_OnReadyToLaunchDelegate = null;
            this.m_OnTerminationDelegate = null;
            this.m_OnCancelledDelegate = null;
            this.m_OnDeclinedDelegate = null;
            this.m_OnAcceptedDelegate = null;
            this.m_OnAppNotPresentDelegate = null;
            this.m_OnStateChangedDelegate = null;
        }
    }
    
    /// <summary>
    /// Implements the DMsgrSessionEvents_Event add and remove accessors on top of a COM connection
    /// point. State is the container, the connection point and the list of helpers. The connection
    /// point and the list are either both set (after Init) or both null (before the first add,
    /// after the last remove, after Dispose).
    /// </summary>
    internal sealed class DMsgrSessionEvents_EventProvider : DMsgrSessionEvents_Event, IDisposable
    {
        /// <summary>
        /// Supplied by the constructor and kept for the object's lifetime; used only by Init to
        /// find the connection point.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
        
        /// <summary>
        /// One entry per live subscription, in subscription order; duplicates are allowed when the
        /// same handler is added more than once.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        
        /// <summary>
        /// Null means not yet looked up or already released; the add accessors test it to decide
        /// whether Init must run first.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// Asks the container for the connection point of the events interface identified by
        /// eventsGuid and starts an empty helper list. It is called only from add accessors while
        /// the provider lock is held and m_ConnectionPoint is null. If FindConnectionPoint throws,
        /// the exception passes up through the add accessor and the list is not created.
        /// </summary>
        private void Init()
        {
            System.Runtime.InteropServices.UCOMIConnectionPoint connectionPoint = null;
            // Identifier of the outgoing interface to look up, written as the 16 bytes the
            // System.Guid(byte[]) constructor takes.
            System.Guid eventsGuid = new System.Guid(new byte[] { 79, 167, 71, 24, 127, 46, 175, 67, 183, 249, 85, 164, 222, 50, 118, 245 });
            this.m_ConnectionPointContainer.FindConnectionPoint(ref eventsGuid, out connectionPoint);
            this.m_ConnectionPoint = connectionPoint;
            this.m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        /// <summary>
        /// Each add creates a separate helper and a separate Advise, so two subscriptions mean two
        /// cookies and two calls from the source per event.
        /// </summary>
        public event DMsgrSessionEvents_OnSendErrorEventHandler OnSendError
        {
            add
            {
                // Every accessor and Dispose lock the same object, this provider, so the list and
                // connection point never change while another thread is walking them.
                System.Threading.Monitor.Enter(this);
                try
                {
                    // Lazy lookup: the first subscription, or the first one after the connection
                    // point was released, runs Init.
                    if ((this.m_ConnectionPoint == null))
                    {
                        this.Init();
                    }
                    DMsgrSessionEvents_SinkHelper sinkHelper = new DMsgrSessionEvents_SinkHelper();
                    int cookie = 0;
                    // Advise registers the helper with the COM source and returns its cookie. If
                    // it throws, the helper is neither stored nor added, and the finally block
                    // still releases the lock.
                    this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                    sinkHelper.m_dwCookie = cookie;
                    // The delegate is assigned only after Advise returns; an event arriving in
                    // between finds the field null and is dropped by the helper.
                    sinkHelper.m_OnSendErrorDelegate = value;
                    this.m_aEventSinkHelpers.Add(sinkHelper);
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            // Removes at most one subscription per call: the first helper, in list order, whose
            // OnSendError delegate equals the handler.
            remove
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    // A null list, meaning nothing subscribed yet or everything released, gives
                    // count 0, so the loop is skipped and the call does nothing.
                    int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1))
                    {
                        DMsgrSessionEvents_SinkHelper sinkHelper = ((DMsgrSessionEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        // Delegate Equals compares target and method, so a new delegate over the
                        // same instance method still matches. Helpers created for other events
                        // have a null field here and are passed over.
                        if (((sinkHelper.m_OnSendErrorDelegate != null) 
                                    && sinkHelper.m_OnSendErrorDelegate.Equals(value)))
                        {
                            // RemoveAt shifts later entries down, but the loop exits right after,
                            // so the stale index is never used.
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            // Unadvise takes the cookie saved at subscribe time; after this the
                            // source stops calling the helper.
                            this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            // count is the list size before RemoveAt. Example: with 3 helpers,
                            // removing one leaves 2 and the connection point stays; with 1 helper,
                            // the list becomes empty and the code below releases everything.
                            if ((count > 1))
                            {
                                break;
                            }
                            // Releases the runtime callable wrapper for the connection point and
                            // clears both fields, which returns the provider to its initial state
                            // so the next add calls Init again.
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// Same subscribe and unsubscribe scheme as OnSendError, with the handler stored in
        /// m_OnContextDataDelegate.
        /// </summary>
        public event DMsgrSessionEvents_OnContextDataEventHandler OnContextData
        {
            add
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    if ((this.m_ConnectionPoint == null))
                    {
                        this.Init();
                    }
                    DMsgrSessionEvents_SinkHelper sinkHelper = new DMsgrSessionEvents_SinkHelper();
                    int cookie = 0;
                    this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                    sinkHelper.m_dwCookie = cookie;
                    sinkHelper.m_OnContextDataDelegate = value;
                    this.m_aEventSinkHelpers.Add(sinkHelper);
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    // As in OnSendError, a null list means no subscriptions and makes remove a
                    // no-op.
                    int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1))
                    {
                        DMsgrSessionEvents_SinkHelper sinkHelper = ((DMsgrSessionEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        if (((sinkHelper.m_OnContextDataDelegate != null) 
                                    && sinkHelper.m_OnContextDataDelegate.Equals(value)))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if ((count > 1))
                            {
                                break;
                            }
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// Same scheme, storing the handler in m_BeforeAppLaunchDelegate; that handler can change
        /// the ref flag the source passes in.
        /// </summary>
        public event DMsgrSessionEvents_BeforeAppLaunchEventHandler BeforeAppLaunch
        {
            add
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    if ((this.m_ConnectionPoint == null))
                    {
                        this.Init();
                    }
                    DMsgrSessionEvents_SinkHelper sinkHelper = new DMsgrSessionEvents_SinkHelper();
                    int cookie = 0;
                    this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                    sinkHelper.m_dwCookie = cookie;
                    sinkHelper.m_BeforeAppLaunchDelegate = value;
                    this.m_aEventSinkHelpers.Add(sinkHelper);
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1))
                    {
                        DMsgrSessionEvents_SinkHelper sinkHelper = ((DMsgrSessionEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        if (((sinkHelper.m_BeforeAppLaunchDelegate != null) 
                                    && sinkHelper.m_BeforeAppLaunchDelegate.Equals(value)))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if ((count > 1))
                            {
                                break;
                            }
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// Same scheme for the argument-less OnReadyToLaunch event.
        /// </summary>
        public event DMsgrSessionEvents_OnReadyToLaunchEventHandler OnReadyToLaunch
        {
            add
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    if ((this.m_ConnectionPoint == null))
                    {
                        this.Init();
                    }
                    DMsgrSessionEvents_SinkHelper sinkHelper = new DMsgrSessionEvents_SinkHelper();
                    int cookie = 0;
                    this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                    sinkHelper.m_dwCookie = cookie;
                    sinkHelper.m_OnReadyToLaunchDelegate = value;
                    this.m_aEventSinkHelpers.Add(sinkHelper);
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1))
                    {
                        DMsgrSessionEvents_SinkHelper sinkHelper = ((DMsgrSessionEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        if (((sinkHelper.m_OnReadyToLaunchDelegate != null) 
                                    && sinkHelper.m_OnReadyToLaunchDelegate.Equals(value)))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if ((count > 1))
                            {
                                break;
                            }
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// Same scheme; each OnTermination subscriber gets its own helper and cookie.
        /// </summary>
        public event DMsgrSessionEvents_OnTerminationEventHandler OnTermination
        {
            add
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    if ((this.m_ConnectionPoint == null))
                    {
                        this.Init();
                    }
                    DMsgrSessionEvents_SinkHelper sinkHelper = new DMsgrSessionEvents_SinkHelper();
                    int cookie = 0;
                    this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                    sinkHelper.m_dwCookie = cookie;
                    sinkHelper.m_OnTerminationDelegate = value;
                    this.m_aEventSinkHelpers.Add(sinkHelper);
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1))
                    {
                        DMsgrSessionEvents_SinkHelper sinkHelper = ((DMsgrSessionEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        if (((sinkHelper.m_OnTerminationDelegate != null) 
                                    && sinkHelper.m_OnTerminationDelegate.Equals(value)))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            // Only when this was the last helper of any event type is the
                            // connection point released; helpers for other events also count
                            // toward count.
                            if ((count > 1))
                            {
                                break;
                            }
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// Same scheme for OnCancelled, matching on m_OnCancelledDelegate.
        /// </summary>
        public event DMsgrSessionEvents_OnCancelledEventHandler OnCancelled
        {
            add
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    if ((this.m_ConnectionPoint == null))
                    {
                        this.Init();
                    }
                    DMsgrSessionEvents_SinkHelper sinkHelper = new DMsgrSessionEvents_SinkHelper();
                    int cookie = 0;
                    this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                    sinkHelper.m_dwCookie = cookie;
                    sinkHelper.m_OnCancelledDelegate = value;
                    this.m_aEventSinkHelpers.Add(sinkHelper);
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1))
                    {
                        DMsgrSessionEvents_SinkHelper sinkHelper = ((DMsgrSessionEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        if (((sinkHelper.m_OnCancelledDelegate != null) 
                                    && sinkHelper.m_OnCancelledDelegate.Equals(value)))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if ((count > 1))
                            {
                                break;
                            }
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// Same scheme for OnDeclined, matching on m_OnDeclinedDelegate.
        /// </summary>
        public event DMsgrSessionEvents_OnDeclinedEventHandler OnDeclined
        {
            add
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    if ((this.m_ConnectionPoint == null))
                    {
                        this.Init();
                    }
                    DMsgrSessionEvents_SinkHelper sinkHelper = new DMsgrSessionEvents_SinkHelper();
                    int cookie = 0;
                    this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                    sinkHelper.m_dwCookie = cookie;
                    sinkHelper.m_OnDeclinedDelegate = value;
                    this.m_aEventSinkHelpers.Add(sinkHelper);
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1))
                    {
                        DMsgrSessionEvents_SinkHelper sinkHelper = ((DMsgrSessionEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        if (((sinkHelper.m_OnDeclinedDelegate != null) 
                                    && sinkHelper.m_OnDeclinedDelegate.Equals(value)))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if ((count > 1))
                            {
                                break;
                            }
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// Same scheme for OnAccepted, matching on m_OnAcceptedDelegate.
        /// </summary>
        public event DMsgrSessionEvents_OnAcceptedEventHandler OnAccepted
        {
            add
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    if ((this.m_ConnectionPoint == null))
                    {
                        this.Init();
                    }
                    DMsgrSessionEvents_SinkHelper sinkHelper = new DMsgrSessionEvents_SinkHelper();
                    int cookie = 0;
                    this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                    sinkHelper.m_dwCookie = cookie;
                    sinkHelper.m_OnAcceptedDelegate = value;
                    this.m_aEventSinkHelpers.Add(sinkHelper);
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1))
                    {
                        DMsgrSessionEvents_SinkHelper sinkHelper = ((DMsgrSessionEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        if (((sinkHelper.m_OnAcceptedDelegate != null) 
                                    && sinkHelper.m_OnAcceptedDelegate.Equals(value)))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if ((count > 1))
                            {
                                break;
                            }
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// Same scheme for OnAppNotPresent; removal compares only m_OnAppNotPresentDelegate.
        /// </summary>
        public event DMsgrSessionEvents_OnAppNotPresentEventHandler OnAppNotPresent
        {
            add
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    if ((this.m_ConnectionPoint == null))
                    {
                        this.Init();
                    }
                    DMsgrSessionEvents_SinkHelper sinkHelper = new DMsgrSessionEvents_SinkHelper();
                    int cookie = 0;
                    this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                    sinkHelper.m_dwCookie = cookie;
                    sinkHelper.m_OnAppNotPresentDelegate = value;
                    this.m_aEventSinkHelpers.Add(sinkHelper);
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1))
                    {
                        DMsgrSessionEvents_SinkHelper sinkHelper = ((DMsgrSessionEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        if (((sinkHelper.m_OnAppNotPresentDelegate != null) 
                                    && sinkHelper.m_OnAppNotPresentDelegate.Equals(value)))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if ((count > 1))
                            {
                                break;
                            }
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// Same scheme for OnStateChanged, the last of the ten events the provider exposes.
        /// </summary>
        public event DMsgrSessionEvents_OnStateChangedEventHandler OnStateChanged
        {
            add
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    if ((this.m_ConnectionPoint == null))
                    {
                        this.Init();
                    }
                    DMsgrSessionEvents_SinkHelper sinkHelper = new DMsgrSessionEvents_SinkHelper();
                    int cookie = 0;
                    this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                    sinkHelper.m_dwCookie = cookie;
                    sinkHelper.m_OnStateChangedDelegate = value;
                    this.m_aEventSinkHelpers.Add(sinkHelper);
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1))
                    {
                        DMsgrSessionEvents_SinkHelper sinkHelper = ((DMsgrSessionEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        if (((sinkHelper.m_OnStateChangedDelegate != null) 
                                    && sinkHelper.m_OnStateChangedDelegate.Equals(value)))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if ((count > 1))
                            {
                                break;
                            }
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// Only stores the container; no COM call is made until the first add. The cast throws
        /// InvalidCastException if the object does not support UCOMIConnectionPointContainer.
        /// </summary>
        public DMsgrSessionEvents_EventProvider(object connectionPointContainer)
        {
            this.m_ConnectionPointContainer = ((System.Runtime.InteropServices.UCOMIConnectionPointContainer)(connectionPointContainer));
        }
        
        /// <summary>
        /// Unadvises every sink still attached, releases the connection point and suppresses
        /// finalization.
        /// </summary>
        public void Dispose()
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // A null connection point means there was nothing to unadvise, so a second
                // Dispose, or one with no subscriptions, only suppresses finalization.
                if ((this.m_ConnectionPoint != null))
                {
                    // The list is non-null here because Init creates it whenever it sets the
                    // connection point, and every release clears both together.
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1))
                    {
                        DMsgrSessionEvents_SinkHelper sinkHelper = ((DMsgrSessionEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        // Unadvises in list order by each stored cookie. The list itself is not
                        // emptied entry by entry; it is dropped as a whole below.
                        this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                    }
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                    this.m_ConnectionPoint = null;
                    this.m_aEventSinkHelpers = null;
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
            System.GC.SuppressFinalize(this);
        }
    }
    
    /// <summary>
    /// Dispatch-only COM event interface; callers reach each method by its DispId, so those numbers
    /// and the Guid must match what the event source uses.
    /// </summary>
    [Guid("D21454F8-43E3-4D64-B1E3-84911BAF207D"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), ComImport]
    public interface DMessengerPrivateEvents
    {
        /// <summary>
        /// PreserveSig keeps the method signature as declared instead of mapping a returned HRESULT
        /// to an exception.
        /// </summary>
        [DispId(147), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OnLockEnable([In] bool fEnable);
        
        /// <summary>
        /// The in/out bool lets a handler change the default-handling flag and return it to the
        /// source.
        /// </summary>
        [DispId(1040), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OnAlertReceived([In, MarshalAs(UnmanagedType.BStr)] string bstrAlert, [In, Out] ref bool pBoolfEnableDefault);
        
        /// <summary>
        /// OnLockChallenge and OnLockResult both carry lCookie, which lets a handler pair a result
        /// with the challenge it answers.
        /// </summary>
        [DispId(145), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OnLockChallenge([In] int lCookie, [In, MarshalAs(UnmanagedType.BStr)] string bstrChallenge);
        
        [DispId(146), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OnLockResult([In] int lCookie, [In] bool fSucceed);
        
        /// <summary>
        /// hr is the raw status of the add; pMContact is marshaled as an IDispatch object.
        /// </summary>
        [DispId(1026), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OnContactListAdd([In] int hr, [In, MarshalAs(UnmanagedType.IDispatch)] object pMContact);
    }

    /// <summary>
    /// Each delegate mirrors one DMessengerPrivateEvents method with the same parameters and
    /// marshaling attributes; ComVisible(false) keeps these delegate types from being exposed to
    /// COM.
    /// </summary>
    [ComVisible(false)]
    public delegate void DMessengerPrivateEvents_OnLockEnableEventHandler([In] bool fEnable);

    /// <summary>
    /// The ref parameter keeps the in/out behavior of OnAlertReceived, so a handler can change
    /// pBoolfEnableDefault.
    /// </summary>
    [ComVisible(false)]
    public delegate void DMessengerPrivateEvents_OnAlertReceivedEventHandler([In, MarshalAs(UnmanagedType.BStr)] string bstrAlert, [In, Out] ref bool pBoolfEnableDefault);

    [ComVisible(false)]
    public delegate void DMessengerPrivateEvents_OnLockChallengeEventHandler([In] int lCookie, [In, MarshalAs(UnmanagedType.BStr)] string bstrChallenge);

    [ComVisible(false)]
    public delegate void DMessengerPrivateEvents_OnLockResultEventHandler([In] int lCookie, [In] bool fSucceed);
    
    /// <summary>
    /// Matches OnContactListAdd; the contact arrives as an untyped object that handlers must cast
    /// themselves.
    /// </summary>
    [ComVisible(false)]
    public delegate void DMessengerPrivateEvents_OnContactListAddEventHandler([In] int hr, [In, MarshalAs(UnmanagedType.IDispatch)] object pMContact);
}
