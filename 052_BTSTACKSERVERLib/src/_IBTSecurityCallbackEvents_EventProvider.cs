/*
 * Bridges a COM connection point to .NET event subscription for nine security-callback events, all
 * served by one connection point and one shared list of sinks. Each add creates a new sink,
 * assigns only that event's delegate field, advises the sink and stores it. Each remove scans the
 * shared list for a sink whose field for that event equals the handler. The connection point is
 * located on the first add of any event and released when the last sink of any kind leaves, so all
 * nine events share its lifetime. Every add and remove locks on the provider instance.
 */
namespace BTSTACKSERVERLib {
    using System;
    using System.Runtime.InteropServices;
    using System.Collections;
    
    
    /// <summary>
    ///Supporting class for the _IBTSecurityCallbackEvents event. 
    ///</summary>
    internal sealed partial class _IBTSecurityCallbackEvents_EventProvider : _IBTSecurityCallbackEvents_Event, IDisposable {
        
        /// <summary>
        ///<p>Class that performs the actual advising and unadvising for a connection point. An instance
        // of this class is created for each connection point the connectable object supports.</p>
        // <p>A SinkHelper does not expose any public methods or properties and is not meant to be used directly.</p>
        // </summary>
        
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        
        /// <summary>
        /// Shared by all nine events. Sinks for different events sit side by side in this list,
        /// told apart only by which delegate field the add assigned.
        /// </summary>
        private ArrayList m_aEventSinkHelpers;
        
        /// <summary>
        /// Null until the first add and again after the final removal. Every add checks it to
        /// decide whether Init must run first.
        /// </summary>
        private UCOMIConnectionPoint m_ConnectionPoint;
        
        private void Init() {
            UCOMIConnectionPoint pCP = null;
            Guid IID_Event;
            // Interface ID of the outgoing event interface; FindConnectionPoint uses it to select
            // the matching connection point from the container.
            IID_Event = new Guid(new byte[] {
                    128, 
                    255, 
                    179, 
                    32, 
                    29, 
                    169, 
                    212, 
                    17, 
                    161, 
                    251, 
                    0, 
                    128, 
                    189, 
                    8, 
                    8, 
                    8});
            m_ConnectionPointContainer.FindConnectionPoint(ref IID_Event, out pCP);
            m_ConnectionPoint = pCP;
            // A new list is made each time Init runs. Init runs only on the first add or after a
            // remove released the previous connection point and dropped the old list.
            m_aEventSinkHelpers = new ArrayList();
        }
        
        /// <summary>
        ///Adds an event handler for BTSync0VcfEventCallback
        ///</summary>
        public void add_BTSync0VcfEventCallback(_IBTSecurityCallbackEvents_BTSync0VcfEventCallbackEventHandler h) {
            lock(this) {
                // The connection point is located when the first handler of any of the nine events
                // arrives, or again after a remove has released it.
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                _IBTSecurityCallbackEvents_SinkHelper helper = new _IBTSecurityCallbackEvents_SinkHelper();
                int cookie = 0;
                // Advise runs before the sink is added to the list. If Advise throws, the
                // exception leaves the lock and the sink is never stored, but the connection point
                // and list set by Init stay in place.
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                // Only this event's field is assigned on the sink. Removes for other events
                // compare their own field, so they pass over this sink.
                helper.m_BTSync0VcfEventCallbackDelegate = h;
                m_aEventSinkHelpers.Add(helper);
            }
        }
        
        /// <summary>
        ///Removes an event handler for BTSync0VcfEventCallback
        ///</summary>
        public void remove_BTSync0VcfEventCallback(_IBTSecurityCallbackEvents_BTSync0VcfEventCallbackEventHandler h) {
            lock(this) {
                int count = 0;
                int index = 0;
                // A null list means nothing is subscribed. It yields count 0, the loop body is
                // skipped, and the call does nothing. Removing a handler that was never added also
                // finds no match and changes nothing.
                count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                if ((index < count)) {
                    do {
                        _IBTSecurityCallbackEvents_SinkHelper helper = ((_IBTSecurityCallbackEvents_SinkHelper)(m_aEventSinkHelpers[index]));
                        // The null check skips sinks created for other events. Equals on delegates
                        // compares target and method, so a new delegate built from the same method
                        // and object still matches the stored one.
                        if (((helper.m_BTSync0VcfEventCallbackDelegate != null) 
                                    && helper.m_BTSync0VcfEventCallbackDelegate.Equals(h))) {
                            // RemoveAt runs before Unadvise, and the loop breaks right after. The
                            // shifted indices of later entries are therefore never visited.
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // count holds the list size from before the removal. Example: the list
                            // holds a PIN-request sink and an authorize sink, so count is 2 and
                            // the connection point stays. Removing the remaining sink later sees
                            // count 1 and releases it.
                            if ((count == 1)) {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                        index = (index + 1);
                    }
                    while ((index < count));
                }
            }
        }
        
        /// <summary>
        /// Follows the same pattern as the other adds: one sink and one cookie per call.
        /// Subscribing the same handler twice therefore produces two sinks and two COM advises, and
        /// the handler runs once for each.
        /// </summary>
        public void add_BTSyncConflictEventCallback(_IBTSecurityCallbackEvents_BTSyncConflictEventCallbackEventHandler h) {
            lock(this) {
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                _IBTSecurityCallbackEvents_SinkHelper helper = new _IBTSecurityCallbackEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_BTSyncConflictEventCallbackDelegate = h;
                m_aEventSinkHelpers.Add(helper);
            }
        }
        
        /// <summary>
        /// Removes one subscription of h for the sync-conflict event. Because the list is shared,
        /// this can release a connection point that another event's add first obtained, if this
        /// sink is the last one left.
        /// </summary>
        public void remove_BTSyncConflictEventCallback(_IBTSecurityCallbackEvents_BTSyncConflictEventCallbackEventHandler h) {
            lock(this) {
                int count = 0;
                int index = 0;
                count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                if ((index < count)) {
                    do {
                        _IBTSecurityCallbackEvents_SinkHelper helper = ((_IBTSecurityCallbackEvents_SinkHelper)(m_aEventSinkHelpers[index]));
                        if (((helper.m_BTSyncConflictEventCallbackDelegate != null) 
                                    && helper.m_BTSyncConflictEventCallbackDelegate.Equals(h))) {
                            m_aEventSinkHelpers.RemoveAt(index);
                            // Unadvise uses the cookie saved at add time, so only this sink is
                            // detached from the COM object; the other sinks on the same connection
                            // point keep receiving calls.
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((count == 1)) {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                        index = (index + 1);
                    }
                    while ((index < count));
                }
            }
        }
        
        /// <summary>
        ///Adds an event handler for BTSyncServerEventCallback
        ///</summary>
        public void add_BTSyncServerEventCallback(_IBTSecurityCallbackEvents_BTSyncServerEventCallbackEventHandler h) {
            // The lock covers Init, Advise and the list add together. A remove on the same
            // provider therefore cannot release the connection point between the lookup and the
            // Advise.
            lock(this) {
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                _IBTSecurityCallbackEvents_SinkHelper helper = new _IBTSecurityCallbackEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                // The handler is stored after Advise has returned, inside the same lock that
                // removes also take.
                helper.m_BTSyncServerEventCallbackDelegate = h;
                m_aEventSinkHelpers.Add(helper);
            }
        }
        
        /// <summary>
        ///Removes an event handler for BTSyncServerEventCallback
        ///</summary>
        public void remove_BTSyncServerEventCallback(_IBTSecurityCallbackEvents_BTSyncServerEventCallbackEventHandler h) {
            lock(this) {
                int count = 0;
                int index = 0;
                // The ternary turns the released state, a null list, into an empty scan instead of
                // dereferencing null.
                count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                if ((index < count)) {
                    do {
                        _IBTSecurityCallbackEvents_SinkHelper helper = ((_IBTSecurityCallbackEvents_SinkHelper)(m_aEventSinkHelpers[index]));
                        if (((helper.m_BTSyncServerEventCallbackDelegate != null) 
                                    && helper.m_BTSyncServerEventCallbackDelegate.Equals(h))) {
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // ReleaseComObject drops the runtime wrapper's reference to the
                            // connection point. Setting both fields to null afterwards is what
                            // makes the next add run Init again.
                            if ((count == 1)) {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                        index = (index + 1);
                    }
                    while ((index < count));
                }
            }
        }
        
        /// <summary>
        ///Adds an event handler for BTFTPServerEventCallback
        ///</summary>
        public void add_BTFTPServerEventCallback(_IBTSecurityCallbackEvents_BTFTPServerEventCallbackEventHandler h) {
            lock(this) {
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                // A new sink is created for each subscription rather than reused, and the code
                // here assigns only one delegate on it.
                _IBTSecurityCallbackEvents_SinkHelper helper = new _IBTSecurityCallbackEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_BTFTPServerEventCallbackDelegate = h;
                m_aEventSinkHelpers.Add(helper);
            }
        }
        
        /// <summary>
        ///Removes an event handler for BTFTPServerEventCallback
        ///</summary>
        public void remove_BTFTPServerEventCallback(_IBTSecurityCallbackEvents_BTFTPServerEventCallbackEventHandler h) {
            lock(this) {
                int count = 0;
                int index = 0;
                // Sinks for other events are still counted here. A remove for this event releases
                // the connection point only when the list held a single sink of any kind.
                count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                if ((index < count)) {
                    do {
                        _IBTSecurityCallbackEvents_SinkHelper helper = ((_IBTSecurityCallbackEvents_SinkHelper)(m_aEventSinkHelpers[index]));
                        if (((helper.m_BTFTPServerEventCallbackDelegate != null) 
                                    && helper.m_BTFTPServerEventCallbackDelegate.Equals(h))) {
                            // After removal, the indices of later sinks shift down by one. This is
                            // harmless because the loop stops at the first match.
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((count == 1)) {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                        index = (index + 1);
                    }
                    while ((index < count));
                }
            }
        }
        
        /// <summary>
        ///Adds an event handler for BTOPPServerEventCallback
        ///</summary>
        public void add_BTOPPServerEventCallback(_IBTSecurityCallbackEvents_BTOPPServerEventCallbackEventHandler h) {
            lock(this) {
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                _IBTSecurityCallbackEvents_SinkHelper helper = new _IBTSecurityCallbackEvents_SinkHelper();
                int cookie = 0;
                // The cookie is returned through an out parameter and is meaningful only to this
                // connection point. It is stored on the sink and used later only for Unadvise.
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_BTOPPServerEventCallbackDelegate = h;
                m_aEventSinkHelpers.Add(helper);
            }
        }
        
        /// <summary>
        ///Removes an event handler for BTOPPServerEventCallback
        ///</summary>
        public void remove_BTOPPServerEventCallback(_IBTSecurityCallbackEvents_BTOPPServerEventCallbackEventHandler h) {
            lock(this) {
                int count = 0;
                int index = 0;
                count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                if ((index < count)) {
                    do {
                        _IBTSecurityCallbackEvents_SinkHelper helper = ((_IBTSecurityCallbackEvents_SinkHelper)(m_aEventSinkHelpers[index]));
                        // The handler must equal the one passed at add time. A lambda written
                        // again at the removal site creates a different delegate instance and may
                        // not match, so nothing is removed.
                        if (((helper.m_BTOPPServerEventCallbackDelegate != null) 
                                    && helper.m_BTOPPServerEventCallbackDelegate.Equals(h))) {
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((count == 1)) {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                        index = (index + 1);
                    }
                    while ((index < count));
                }
            }
        }
        
        /// <summary>
        ///Adds an event handler for BTLinkKeyNotification
        ///</summary>
        public void add_BTLinkKeyNotification(_IBTSecurityCallbackEvents_BTLinkKeyNotificationEventHandler h) {
            lock(this) {
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                _IBTSecurityCallbackEvents_SinkHelper helper = new _IBTSecurityCallbackEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                // The link-key handler is stored like every other: one field on a sink that serves
                // this event alone.
                helper.m_BTLinkKeyNotificationDelegate = h;
                m_aEventSinkHelpers.Add(helper);
            }
        }
        
        /// <summary>
        ///Removes an event handler for BTLinkKeyNotification
        ///</summary>
        public void remove_BTLinkKeyNotification(_IBTSecurityCallbackEvents_BTLinkKeyNotificationEventHandler h) {
            lock(this) {
                int count = 0;
                int index = 0;
                count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                if ((index < count)) {
                    do {
                        _IBTSecurityCallbackEvents_SinkHelper helper = ((_IBTSecurityCallbackEvents_SinkHelper)(m_aEventSinkHelpers[index]));
                        if (((helper.m_BTLinkKeyNotificationDelegate != null) 
                                    && helper.m_BTLinkKeyNotificationDelegate.Equals(h))) {
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // This branch runs only when the matched sink was the sole entry. In
                            // every other case the connection point and list stay alive for the
                            // remaining sinks.
                            if ((count == 1)) {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                        index = (index + 1);
                    }
                    while ((index < count));
                }
            }
        }
        
        /// <summary>
        ///Adds an event handler for BTAuthenticationComplete
        ///</summary>
        public void add_BTAuthenticationComplete(_IBTSecurityCallbackEvents_BTAuthenticationCompleteEventHandler h) {
            lock(this) {
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                _IBTSecurityCallbackEvents_SinkHelper helper = new _IBTSecurityCallbackEvents_SinkHelper();
                int cookie = 0;
                // An exception from Advise propagates to the caller after the lock is released,
                // and no sink is recorded for this handler.
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_BTAuthenticationCompleteDelegate = h;
                m_aEventSinkHelpers.Add(helper);
            }
        }
        
        /// <summary>
        ///Removes an event handler for BTAuthenticationComplete
        ///</summary>
        public void remove_BTAuthenticationComplete(_IBTSecurityCallbackEvents_BTAuthenticationCompleteEventHandler h) {
            lock(this) {
                int count = 0;
                int index = 0;
                count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                if ((index < count)) {
                    do {
                        _IBTSecurityCallbackEvents_SinkHelper helper = ((_IBTSecurityCallbackEvents_SinkHelper)(m_aEventSinkHelpers[index]));
                        if (((helper.m_BTAuthenticationCompleteDelegate != null) 
                                    && helper.m_BTAuthenticationCompleteDelegate.Equals(h))) {
                            // The first matching sink is removed, and then the loop exits through
                            // break.
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((count == 1)) {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                        index = (index + 1);
                    }
                    while ((index < count));
                }
            }
        }
        
        public void add_BTAuthorizeRequest(_IBTSecurityCallbackEvents_BTAuthorizeRequestEventHandler h) {
            lock(this) {
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                _IBTSecurityCallbackEvents_SinkHelper helper = new _IBTSecurityCallbackEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_BTAuthorizeRequestDelegate = h;
                // Adding to the list is the last step, so the list contains only sinks that Advise
                // accepted.
                m_aEventSinkHelpers.Add(helper);
            }
        }
        
        public void remove_BTAuthorizeRequest(_IBTSecurityCallbackEvents_BTAuthorizeRequestEventHandler h) {
            lock(this) {
                int count = 0;
                int index = 0;
                // Removes may run at any time, including before any add, when both the list and
                // the connection point are still null.
                count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                if ((index < count)) {
                    do {
                        _IBTSecurityCallbackEvents_SinkHelper helper = ((_IBTSecurityCallbackEvents_SinkHelper)(m_aEventSinkHelpers[index]));
                        if (((helper.m_BTAuthorizeRequestDelegate != null) 
                                    && helper.m_BTAuthorizeRequestDelegate.Equals(h))) {
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((count == 1)) {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                        index = (index + 1);
                    }
                    while ((index < count));
                }
            }
        }
        
        public void add_BTPINCodeRequest(_IBTSecurityCallbackEvents_BTPINCodeRequestEventHandler h) {
            lock(this) {
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                _IBTSecurityCallbackEvents_SinkHelper helper = new _IBTSecurityCallbackEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                // The PIN-request handler gets its own sink and cookie, separate from sinks for
                // the other security events on the same connection point.
                helper.m_BTPINCodeRequestDelegate = h;
                m_aEventSinkHelpers.Add(helper);
            }
        }
        
        public void remove_BTPINCodeRequest(_IBTSecurityCallbackEvents_BTPINCodeRequestEventHandler h) {
            lock(this) {
                int count = 0;
                int index = 0;
                count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                if ((index < count)) {
                    do {
                        _IBTSecurityCallbackEvents_SinkHelper helper = ((_IBTSecurityCallbackEvents_SinkHelper)(m_aEventSinkHelpers[index]));
                        if (((helper.m_BTPINCodeRequestDelegate != null) 
                                    && helper.m_BTPINCodeRequestDelegate.Equals(h))) {
                            m_aEventSinkHelpers.RemoveAt(index);
                            // The sink was taken out of the list on the line above, so a failing
                            // Unadvise would leave it out of the list while the COM object may
                            // still hold it.
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((count == 1)) {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                // Dropping the list together with the connection point restores
                                // the state seen before the first add. Removes after this do
                                // nothing, and the next add starts over through Init.
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                        index = (index + 1);
                    }
                    while ((index < count));
                }
            }
        }
        
        /// <summary>
        /// Only casts and stores the container. The cast throws InvalidCastException if the object
        /// lacks the container interface, and no connection point is looked up until the first add.
        /// </summary>
        public _IBTSecurityCallbackEvents_EventProvider(object container) {
            m_ConnectionPointContainer = ((UCOMIConnectionPointContainer)(container));
        }
        
        /// <summary>
        /// Runs the finalization cleanup immediately, then suppresses the finalizer so the garbage
        /// collector does not repeat it.
        /// </summary>
        public void Dispose() {
            Finalize();
            System.GC.SuppressFinalize(this);
        }
    }
}
