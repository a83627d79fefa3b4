/*
 * Bridges a COM connection-point event source to .NET delegates, and defines a call-mode
 * enumeration that is used alongside it. The event provider is built around a connection-point
 * container passed to its constructor. Every add method takes the instance lock and looks up the
 * connection point lazily if it is not yet set. It then advises a fresh sink helper and keeps the
 * helper, with its cookie and delegate, in one list that all events share. Every remove method
 * unadvises the first helper holding an equal delegate, and when that helper was the last one it
 * releases the connection point and drops the list, so the next add starts over. Dispose runs the
 * class's Finalize method through reflection and then suppresses finalization.
 */
#pragma warning disable 1591

namespace CALL3ALib {
    using System.Runtime.InteropServices;
    using System;
    using System.Collections;


    /// <summary>Call mode. </summary>
    [TypeLibType(((short)(4432)))]
    public enum CALL_MODE {

        /// <summary>
        /// Speech call.
        /// </summary>
        CALL_MODE_SPEECH = 0,

        /// <summary>
        /// Data call.
        /// </summary>
        CALL_MODE_DATA = 1,

        /// <summary>
        /// Speech call that can be upgraded to a data call.
        /// </summary>
        CALL_MODE_SPEECH_THEN_DATA = 2,

        /// <summary>
        /// Alternating data and speech call.
        /// </summary>
        CALL_MODE_ALT_DATA_SPEECH = 3,

        /// <summary>
        /// Alternating speech and data call.
        /// </summary>
        CALL_MODE_ALT_SPEECH_DATA = 4,

        /// <summary>
        /// Not Available.
        /// </summary>
        CALL_MODE_UNDEFINED = 5,

        /// <summary>
        /// Like its neighbours this member has an explicit value, so each name keeps a fixed
        /// integer from 0 through 10 no matter how the members are reordered.
        /// </summary>
        CALL_MODE_AUXILIARY_SPEECH = 6,

        /// <summary>
        /// Speech call with emergency services. 
        /// </summary>
        CALL_MODE_EMERGENCY = 7,

        /// <summary>
        /// Facsimile call.
        /// </summary>
        CALL_MODE_FAX = 8,

        /// <summary>
        /// Alternating facsimile and speech call.
        /// </summary>
        CALL_MODE_ALT_FAX_SPEECH = 9,

        /// <summary>
        /// Alternating speech and facsimile call.
        /// </summary>
        CALL_MODE_ALT_SPEECH_FAX = 10,
    }

    internal sealed partial class ICallNotify_EventProvider : System.IDisposable, ICallNotify_Event {
        /// <summary>
        /// Called only from the add methods, and only when m_ConnectionPoint is null. That happens
        /// before the first subscription and again after a remove has released the connection
        /// point.
        /// </summary>
        private void Init() {
            System.Runtime.InteropServices.UCOMIConnectionPoint pCPoint = null;
            // The interface id is built from its 16 raw bytes; changing any byte sends the lookup
            // to a different event interface of the container.
            System.Guid g = new System.Guid(new byte[] { 0x4f, 0x6e, 0xc3, 0x3c, 0x83, 0xe6, 
                                                  0xe1, 0x11, 0xb1, 0xfd, 0x0, 0x60, 
                                                  0x97, 0x83, 0x84, 0x15 });
            
            // The interop signature takes the id by reference. If this call throws,
            // m_ConnectionPoint stays null and no list is created, so the next add simply runs
            // Init again.
            m_ConnectionPointContainer.FindConnectionPoint(ref g, out pCPoint);
            m_ConnectionPoint = pCPoint;
            // A new, empty list is made on every Init, so no helper from before a full release
            // survives into the new connection.
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
       
        /// <summary>
        /// Set once by the constructor and never released here; Init reads it each time the
        /// connection point has to be looked up again.
        /// </summary>
        System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Holds one sink helper per live subscription across all event kinds. It is null before
        /// the first add and after the last remove, and its count decides when the connection point
        /// is released.
        /// </summary>
        System.Collections.ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// Null means the connection point is not looked up yet or has been released; every add
        /// tests this before advising.
        /// </summary>
        System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;
        
        /// <summary>
        /// Subscribes a handler for USSD strings. The steps are: lock, look up the connection point
        /// if needed, advise a new helper, record its cookie and delegate, then add it to the
        /// shared list.
        /// </summary>
        public void add_USSDStringReceived(ICallNotify_USSDStringReceivedEventHandler   handler) {
            // All add and remove methods lock the same instance, so Init, Advise and list edits
            // from different threads never interleave; the finally block releases the lock even
            // when Advise throws.
            System.Threading.Monitor.Enter(this);
            try {
                if (m_ConnectionPoint == null) {
                    Init();
                }
                // Each subscription gets its own helper, so adding the same handler twice produces
                // two helpers and two advised connections, and each needs its own remove.
                ICallNotify_SinkHelper sinkHelper = new ICallNotify_SinkHelper();
                int cookie = 0;
                // Advise registers the helper with the COM source and hands back the cookie for
                // that one connection; if it throws, the helper never reaches the list.
                m_ConnectionPoint.Advise(sinkHelper, out cookie);
                // The cookie is the only key remove can pass to Unadvise, so it must be stored
                // before the helper is listed.
                sinkHelper.m_dwCookie = cookie;
                // Only this one delegate field is set; the other event fields stay null, which is
                // how the remove methods for other events know to skip this helper.
                sinkHelper.m_USSDStringReceivedDelegate = handler;
                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Unsubscribes a USSD handler by finding the first helper whose USSD delegate equals it,
        /// unadvising that connection, and releasing the connection point if nothing else remains.
        /// </summary>
        public void remove_USSDStringReceived(ICallNotify_USSDStringReceivedEventHandler   handler) {
            System.Threading.Monitor.Enter(this);
            try {
                // With a null list the count is 0 and the loop never runs, so a remove before any
                // add, or after a full release, does nothing.
                int count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++) {
                    ICallNotify_SinkHelper sinkHelper = (ICallNotify_SinkHelper)m_aEventSinkHelpers[index];
                    // The null test skips helpers that belong to other events. Delegate equality
                    // compares target and method, so a new delegate built from the same method on
                    // the same object still matches.
                    if (sinkHelper.m_USSDStringReceivedDelegate != null && sinkHelper.m_USSDStringReceivedDelegate.Equals(handler)) {
                        // The entry leaves the list before Unadvise; this is safe because the loop
                        // breaks right after, so the shifted indices are never read.
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        // Count was taken before RemoveAt, so 1 means the list is now empty. With
                        // two helpers, count is 2 and the connection point is kept for the one
                        // that remains.
                        if (count == 1) {
                            // Releasing the runtime wrapper and nulling both fields makes the next
                            // add run Init and look up a fresh connection point.
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        // Stops after one match, so only one of several equal subscriptions is
                        // removed per call; it also avoids reading past the shortened list.
                        break;
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Same steps as the USSD add, storing the handler in m_CreatingCallDelegate; if no other
        /// event has a subscription yet, this call is the one that runs Init.
        /// </summary>
        public void add_CreatingCall(ICallNotify_CreatingCallEventHandler   handler) {
            System.Threading.Monitor.Enter(this);
            try {
                // The connection point is shared, so a prior subscription to any event means Init
                // is skipped here.
                if (m_ConnectionPoint == null) {
                    Init();
                }
                ICallNotify_SinkHelper sinkHelper = new ICallNotify_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_CreatingCallDelegate = handler;
                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Removes one CreatingCall subscription; a handler that was never added leaves both the
        /// list and the connection point untouched.
        /// </summary>
        public void remove_CreatingCall(ICallNotify_CreatingCallEventHandler   handler) {
            System.Threading.Monitor.Enter(this);
            try {
                int count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++) {
                    ICallNotify_SinkHelper sinkHelper = (ICallNotify_SinkHelper)m_aEventSinkHelpers[index];
                    // Helpers created by other add methods have a null m_CreatingCallDelegate and
                    // fail this test before Equals is called.
                    if (sinkHelper.m_CreatingCallDelegate != null && sinkHelper.m_CreatingCallDelegate.Equals(handler)) {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        // Release depends on the total count of helpers for all events, not only
                        // CreatingCall ones; a remaining Held helper, for example, keeps the
                        // connection alive.
                        if (count == 1) {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Subscribes an HSCSD-service handler through its own advised helper, stored in
        /// m_HSCSDServiceChangedDelegate.
        /// </summary>
        public void add_HSCSDServiceChanged(ICallNotify_HSCSDServiceChangedEventHandler   handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (m_ConnectionPoint == null) {
                    Init();
                }
                ICallNotify_SinkHelper sinkHelper = new ICallNotify_SinkHelper();
                int cookie = 0;
                // Each call yields a distinct cookie for this helper, even when other helpers are
                // already advised on the same connection point.
                m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_HSCSDServiceChangedDelegate = handler;
                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Unsubscribes one HSCSD-service handler. With three helpers (one each for CreatingCall,
        /// Held and this event), count is 3, so the connection point stays after this one goes.
        /// </summary>
        public void remove_HSCSDServiceChanged(ICallNotify_HSCSDServiceChangedEventHandler   handler) {
            System.Threading.Monitor.Enter(this);
            try {
                int count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++) {
                    ICallNotify_SinkHelper sinkHelper = (ICallNotify_SinkHelper)m_aEventSinkHelpers[index];
                    if (sinkHelper.m_HSCSDServiceChangedDelegate != null && sinkHelper.m_HSCSDServiceChangedDelegate.Equals(handler)) {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        if (count == 1) {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Subscribes a handler for SSNotify; the helper records it in m_SSNotifyDelegate after
        /// Advise succeeds.
        /// </summary>
        public void add_SSNotify(ICallNotify_SSNotifyEventHandler   handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (m_ConnectionPoint == null) {
                    Init();
                }
                ICallNotify_SinkHelper sinkHelper = new ICallNotify_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_SSNotifyDelegate = handler;
                // The helper is added only after Advise and both field writes have completed, so
                // every listed helper has a valid cookie.
                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Unsubscribes one SSNotify handler; an unmatched handler simply ends the loop without
        /// changes.
        /// </summary>
        public void remove_SSNotify(ICallNotify_SSNotifyEventHandler   handler) {
            System.Threading.Monitor.Enter(this);
            try {
                int count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++) {
                    ICallNotify_SinkHelper sinkHelper = (ICallNotify_SinkHelper)m_aEventSinkHelpers[index];
                    if (sinkHelper.m_SSNotifyDelegate != null && sinkHelper.m_SSNotifyDelegate.Equals(handler)) {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        // When this removal empties the list, the shared connection point is
                        // released for every event kind, not just SSNotify.
                        if (count == 1) {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Subscribes a handler for headset status changes, stored in
        /// m_HeadsetStatusChangedDelegate of a new helper.
        /// </summary>
        public void add_HeadsetStatusChanged(ICallNotify_HeadsetStatusChangedEventHandler   handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (m_ConnectionPoint == null) {
                    Init();
                }
                ICallNotify_SinkHelper sinkHelper = new ICallNotify_SinkHelper();
                int cookie = 0;
                // If this throws after Init has just run, the connection point stays set and the
                // list stays empty, which the next add reuses.
                m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_HeadsetStatusChangedDelegate = handler;
                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Unsubscribes one headset-status handler by delegate equality and unadvises its cookie.
        /// </summary>
        public void remove_HeadsetStatusChanged(ICallNotify_HeadsetStatusChangedEventHandler   handler) {
            System.Threading.Monitor.Enter(this);
            try {
                int count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++) {
                    ICallNotify_SinkHelper sinkHelper = (ICallNotify_SinkHelper)m_aEventSinkHelpers[index];
                    // Equality here is by value, not by reference, so any delegate equal to the
                    // subscribed one removes it.
                    if (sinkHelper.m_HeadsetStatusChangedDelegate != null && sinkHelper.m_HeadsetStatusChangedDelegate.Equals(handler)) {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        if (count == 1) {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Subscribes a mode-switch handler; nothing limits how many helpers may be listed at once.
        /// </summary>
        public void add_ModeSwitched(ICallNotify_ModeSwitchedEventHandler   handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (m_ConnectionPoint == null) {
                    Init();
                }
                ICallNotify_SinkHelper sinkHelper = new ICallNotify_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                // Only m_ModeSwitchedDelegate is set on this helper, so the other remove methods
                // skip it.
                sinkHelper.m_ModeSwitchedDelegate = handler;
                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Unsubscribes one mode-switch handler. If the same handler was added twice, two calls are
        /// needed to remove both helpers.
        /// </summary>
        public void remove_ModeSwitched(ICallNotify_ModeSwitchedEventHandler   handler) {
            System.Threading.Monitor.Enter(this);
            try {
                int count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++) {
                    ICallNotify_SinkHelper sinkHelper = (ICallNotify_SinkHelper)m_aEventSinkHelpers[index];
                    if (sinkHelper.m_ModeSwitchedDelegate != null && sinkHelper.m_ModeSwitchedDelegate.Equals(handler)) {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        // A count of 1 before removal is the only case that tears down the
                        // connection point.
                        if (count == 1) {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Subscribes a transfer handler through a dedicated advised helper stored in
        /// m_TransferredDelegate.
        /// </summary>
        public void add_Transferred(ICallNotify_TransferredEventHandler   handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (m_ConnectionPoint == null) {
                    Init();
                }
                ICallNotify_SinkHelper sinkHelper = new ICallNotify_SinkHelper();
                int cookie = 0;
                // One connection point serves every event, so all helpers are advised on the same
                // object.
                m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_TransferredDelegate = handler;
                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Unsubscribes one transfer handler, scanning helpers in the order they were added.
        /// </summary>
        public void remove_Transferred(ICallNotify_TransferredEventHandler   handler) {
            System.Threading.Monitor.Enter(this);
            try {
                int count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++) {
                    // The cast assumes every list entry is an ICallNotify_SinkHelper, which holds
                    // because only the add methods fill the list.
                    ICallNotify_SinkHelper sinkHelper = (ICallNotify_SinkHelper)m_aEventSinkHelpers[index];
                    if (sinkHelper.m_TransferredDelegate != null && sinkHelper.m_TransferredDelegate.Equals(handler)) {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        if (count == 1) {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Subscribes a split handler, running Init first if the connection point is currently
        /// null.
        /// </summary>
        public void add_Split(ICallNotify_SplitEventHandler   handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (m_ConnectionPoint == null) {
                    Init();
                }
                ICallNotify_SinkHelper sinkHelper = new ICallNotify_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                // The handler is stored after the cookie; both are set before the helper becomes
                // visible in the list.
                sinkHelper.m_SplitDelegate = handler;
                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Unsubscribes one split handler; the first equal match in add order is the one removed.
        /// </summary>
        public void remove_Split(ICallNotify_SplitEventHandler   handler) {
            System.Threading.Monitor.Enter(this);
            try {
                int count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++) {
                    ICallNotify_SinkHelper sinkHelper = (ICallNotify_SinkHelper)m_aEventSinkHelpers[index];
                    if (sinkHelper.m_SplitDelegate != null && sinkHelper.m_SplitDelegate.Equals(handler)) {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        // After this release, a later add of any event looks up the connection
                        // point again through the same container.
                        if (count == 1) {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Subscribes a join handler with its own advised helper in m_JoinedDelegate.
        /// </summary>
        public void add_Joined(ICallNotify_JoinedEventHandler   handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (m_ConnectionPoint == null) {
                    Init();
                }
                ICallNotify_SinkHelper sinkHelper = new ICallNotify_SinkHelper();
                int cookie = 0;
                // The out cookie starts at 0 and is overwritten by Advise; only the returned value
                // is kept.
                m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_JoinedDelegate = handler;
                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Unsubscribes one join handler; a null handler never matches, because Equals with null is
        /// false.
        /// </summary>
        public void remove_Joined(ICallNotify_JoinedEventHandler   handler) {
            System.Threading.Monitor.Enter(this);
            try {
                int count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++) {
                    ICallNotify_SinkHelper sinkHelper = (ICallNotify_SinkHelper)m_aEventSinkHelpers[index];
                    if (sinkHelper.m_JoinedDelegate != null && sinkHelper.m_JoinedDelegate.Equals(handler)) {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        // Nulling the list here is why the next remove of any event sees count 0
                        // and does nothing.
                        if (count == 1) {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Subscribes a swap handler stored in m_SwappedDelegate, holding the instance lock
        /// throughout.
        /// </summary>
        public void add_Swapped(ICallNotify_SwappedEventHandler   handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (m_ConnectionPoint == null) {
                    Init();
                }
                ICallNotify_SinkHelper sinkHelper = new ICallNotify_SinkHelper();
                int cookie = 0;
                // Advise runs while the lock is held, so a concurrent remove cannot release the
                // connection point mid-call.
                m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_SwappedDelegate = handler;
                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Unsubscribes one swap handler and releases the connection point when it was the final
        /// helper.
        /// </summary>
        public void remove_Swapped(ICallNotify_SwappedEventHandler   handler) {
            System.Threading.Monitor.Enter(this);
            try {
                int count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++) {
                    ICallNotify_SinkHelper sinkHelper = (ICallNotify_SinkHelper)m_aEventSinkHelpers[index];
                    // A helper whose m_SwappedDelegate is set matches only if it equals the given
                    // handler; other swap helpers stay listed.
                    if (sinkHelper.m_SwappedDelegate != null && sinkHelper.m_SwappedDelegate.Equals(handler)) {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        if (count == 1) {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Subscribes a retrieval handler, stored in m_RetrievedDelegate on a new helper.
        /// </summary>
        public void add_Retrieved(ICallNotify_RetrievedEventHandler   handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (m_ConnectionPoint == null) {
                    Init();
                }
                ICallNotify_SinkHelper sinkHelper = new ICallNotify_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_RetrievedDelegate = handler;
                // The list grows by one on every successful add, whatever the event.
                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Unsubscribes one retrieval handler using the cookie saved when it was added.
        /// </summary>
        public void remove_Retrieved(ICallNotify_RetrievedEventHandler   handler) {
            System.Threading.Monitor.Enter(this);
            try {
                int count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++) {
                    ICallNotify_SinkHelper sinkHelper = (ICallNotify_SinkHelper)m_aEventSinkHelpers[index];
                    if (sinkHelper.m_RetrievedDelegate != null && sinkHelper.m_RetrievedDelegate.Equals(handler)) {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        // For example, a lone Retrieved helper gives count 1, so both the
                        // connection point and the list are dropped.
                        if (count == 1) {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Subscribes a hold handler through its own helper, stored in m_HeldDelegate.
        /// </summary>
        public void add_Held(ICallNotify_HeldEventHandler   handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (m_ConnectionPoint == null) {
                    Init();
                }
                ICallNotify_SinkHelper sinkHelper = new ICallNotify_SinkHelper();
                int cookie = 0;
                // Each helper is advised separately, so the COM source sees one connection per
                // subscribed handler.
                m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_HeldDelegate = handler;
                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Unsubscribes one hold handler; with one CreatingCall and two Held helpers, count is 3
        /// and only the first Held match is removed.
        /// </summary>
        public void remove_Held(ICallNotify_HeldEventHandler   handler) {
            System.Threading.Monitor.Enter(this);
            try {
                int count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++) {
                    ICallNotify_SinkHelper sinkHelper = (ICallNotify_SinkHelper)m_aEventSinkHelpers[index];
                    if (sinkHelper.m_HeldDelegate != null && sinkHelper.m_HeldDelegate.Equals(handler)) {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        // A release happens only when the removed helper was the sole entry,
                        // whichever event it served.
                        if (count == 1) {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Subscribes a release handler, stored in m_ReleasedDelegate after Advise returns its
        /// cookie.
        /// </summary>
        public void add_Released(ICallNotify_ReleasedEventHandler   handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (m_ConnectionPoint == null) {
                    Init();
                }
                ICallNotify_SinkHelper sinkHelper = new ICallNotify_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                // This assignment sets the delegate field on the helper only, and stays separate
                // from the Marshal call in the remove methods.
                sinkHelper.m_ReleasedDelegate = handler;
                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Unsubscribes one release handler by matching delegate equality and unadvising that
        /// connection.
        /// </summary>
        public void remove_Released(ICallNotify_ReleasedEventHandler   handler) {
            System.Threading.Monitor.Enter(this);
            try {
                int count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++) {
                    ICallNotify_SinkHelper sinkHelper = (ICallNotify_SinkHelper)m_aEventSinkHelpers[index];
                    if (sinkHelper.m_ReleasedDelegate != null && sinkHelper.m_ReleasedDelegate.Equals(handler)) {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        // The captured count decides release, so it reflects the list size before
                        // this helper was removed.
                        if (count == 1) {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Subscribes an established-call handler with a new helper in m_EstablishedDelegate.
        /// </summary>
        public void add_Established(ICallNotify_EstablishedEventHandler   handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (m_ConnectionPoint == null) {
                    Init();
                }
                ICallNotify_SinkHelper sinkHelper = new ICallNotify_SinkHelper();
                int cookie = 0;
                // Advise is called on the shared connection point, so Init must have succeeded
                // earlier in this call or in a previous one.
                m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_EstablishedDelegate = handler;
                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Unsubscribes one established-call handler; an empty or missing list makes this a no-op.
        /// </summary>
        public void remove_Established(ICallNotify_EstablishedEventHandler   handler) {
            System.Threading.Monitor.Enter(this);
            try {
                int count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++) {
                    ICallNotify_SinkHelper sinkHelper = (ICallNotify_SinkHelper)m_aEventSinkHelpers[index];
                    if (sinkHelper.m_EstablishedDelegate != null && sinkHelper.m_EstablishedDelegate.Equals(handler)) {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        // Dropping the connection point here means the next add must find it again
                        // through the container.
                        if (count == 1) {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Subscribes an incoming-call handler, stored in m_CallComingDelegate of its own helper.
        /// </summary>
        public void add_CallComing(ICallNotify_CallComingEventHandler   handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (m_ConnectionPoint == null) {
                    Init();
                }
                ICallNotify_SinkHelper sinkHelper = new ICallNotify_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                // No other delegate field is set, so this helper reacts only through its
                // CallComing delegate.
                sinkHelper.m_CallComingDelegate = handler;
                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Unsubscribes one incoming-call handler; later equal subscriptions stay in the list.
        /// </summary>
        public void remove_CallComing(ICallNotify_CallComingEventHandler   handler) {
            System.Threading.Monitor.Enter(this);
            try {
                int count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++) {
                    ICallNotify_SinkHelper sinkHelper = (ICallNotify_SinkHelper)m_aEventSinkHelpers[index];
                    if (sinkHelper.m_CallComingDelegate != null && sinkHelper.m_CallComingDelegate.Equals(handler)) {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        // Only emptying the whole list across all events leads to the release
                        // below.
                        if (count == 1) {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Subscribes a DTMF-sent handler with a dedicated advised helper.
        /// </summary>
        public void add_DTMFStringSent(ICallNotify_DTMFStringSentEventHandler   handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (m_ConnectionPoint == null) {
                    Init();
                }
                ICallNotify_SinkHelper sinkHelper = new ICallNotify_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                // Stored in m_DTMFStringSentDelegate; the matching remove looks for a helper by
                // this field.
                sinkHelper.m_DTMFStringSentDelegate = handler;
                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Unsubscribes one DTMF-sent handler, unadvising its saved cookie before any release.
        /// </summary>
        public void remove_DTMFStringSent(ICallNotify_DTMFStringSentEventHandler   handler) {
            System.Threading.Monitor.Enter(this);
            try {
                int count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++) {
                    ICallNotify_SinkHelper sinkHelper = (ICallNotify_SinkHelper)m_aEventSinkHelpers[index];
                    if (sinkHelper.m_DTMFStringSentDelegate != null && sinkHelper.m_DTMFStringSentDelegate.Equals(handler)) {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        // Unadvise comes before ReleaseComObject here, so the connection is
                        // dropped while the connection point is still usable.
                        if (count == 1) {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Subscribes a remote-operation handler with its own advised helper.
        /// </summary>
        public void add_RemoteOper(ICallNotify_RemoteOperEventHandler   handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (m_ConnectionPoint == null) {
                    Init();
                }
                ICallNotify_SinkHelper sinkHelper = new ICallNotify_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                // Stored in m_RemoteOperDelegate; the other delegate fields of this helper stay
                // null.
                sinkHelper.m_RemoteOperDelegate = handler;
                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Unsubscribes one remote-operation handler; a miss leaves every helper advised.
        /// </summary>
        public void remove_RemoteOper(ICallNotify_RemoteOperEventHandler   handler) {
            System.Threading.Monitor.Enter(this);
            try {
                int count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++) {
                    ICallNotify_SinkHelper sinkHelper = (ICallNotify_SinkHelper)m_aEventSinkHelpers[index];
                    if (sinkHelper.m_RemoteOperDelegate != null && sinkHelper.m_RemoteOperDelegate.Equals(handler)) {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        // Release happens only when this helper was the last one of any kind.
                        if (count == 1) {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Subscribes a remote-alerting handler, running Init first when no connection point is
        /// held.
        /// </summary>
        public void add_RemoteAlerting(ICallNotify_RemoteAlertingEventHandler   handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (m_ConnectionPoint == null) {
                    Init();
                }
                ICallNotify_SinkHelper sinkHelper = new ICallNotify_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                // Stored in m_RemoteAlertingDelegate after the cookie, so it is complete before
                // the helper is listed.
                sinkHelper.m_RemoteAlertingDelegate = handler;
                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Unsubscribes one remote-alerting handler by equality, removing at most one helper.
        /// </summary>
        public void remove_RemoteAlerting(ICallNotify_RemoteAlertingEventHandler   handler) {
            System.Threading.Monitor.Enter(this);
            try {
                int count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++) {
                    ICallNotify_SinkHelper sinkHelper = (ICallNotify_SinkHelper)m_aEventSinkHelpers[index];
                    if (sinkHelper.m_RemoteAlertingDelegate != null && sinkHelper.m_RemoteAlertingDelegate.Equals(handler)) {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        // As in the other removes, a count of 1 before RemoveAt means the list is
                        // now empty and the connection point can go.
                        if (count == 1) {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Only stores the container; no connection point is looked up until the first add.
        /// </summary>
        public ICallNotify_EventProvider(object pContainer) : 
                base() {
            // The cast throws InvalidCastException if the object does not implement the
            // connection-point container interface, so construction fails early.
            m_ConnectionPointContainer = (System.Runtime.InteropServices.UCOMIConnectionPointContainer)pContainer;
        }
        
        /// <summary>
        /// Runs the class's non-public Finalize method now through reflection, so its cleanup
        /// happens when Dispose is called rather than at collection.
        /// </summary>
        public void Dispose() {
            typeof(ICallNotify_EventProvider).GetMethod("Finalize", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).Invoke(this, null);
            // Because Finalize has already run, this stops the runtime from calling it again when
            // the object is collected.
            System.GC.SuppressFinalize( this );
        }
    }
}
