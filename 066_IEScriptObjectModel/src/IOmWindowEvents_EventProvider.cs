/*
 * Connects .NET handlers for three window events, onUnload, onLoad and onParseComplete, to one COM
 * connection point. Each add builds a new sink helper, fills in only that event's delegate,
 * advises the helper and appends it to a list shared by the three events. Each remove unadvises
 * the first helper whose delegate for that event equals the handler. When the last helper in the
 * shared list is removed, the connection point is released and both fields are cleared, so the
 * next add of any event looks it up again. Every accessor locks the instance, so adds and removes
 * run one at a time.
 */
namespace IEScriptObjectModel {
    using System;
    using System.Runtime.InteropServices;

    internal sealed partial class IOmWindowEvents_EventProvider : IOmWindowEvents_Event, IDisposable {
        /// <summary>
        /// Set by the constructor and read only in Init, which can run more than once over the
        /// provider's life.
        /// </summary>
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;

        /// <summary>
        /// One entry per advised sink helper across all three events; null means no connection
        /// point is held.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;

        /// <summary>
        /// Null before the first add and after full release; each add tests it to decide whether
        /// Init must run.
        /// </summary>
        private UCOMIConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// Looks up the connection point for the outgoing interface the GUID names, then starts an
        /// empty sink list so the add that called it can append.
        /// </summary>
        private void Init() {
            UCOMIConnectionPoint pCP = null;
            Guid guid;
            guid = new Guid("96A0A4E0-D062-11CF-94B6-00AA0060275C");
            m_ConnectionPointContainer.FindConnectionPoint(ref guid, out pCP);
            m_ConnectionPoint = pCP;
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }

        public void add_onUnload(IOmWindowEvents_onUnloadEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                // A helper per handler: adding the same handler twice gives two subscriptions that
                // need two removes.
                IOmWindowEvents_SinkHelper pSink = new IOmWindowEvents_SinkHelper();
                int cookie = 0;
                // The cookie returned here is the only way to detach this subscription, so it is
                // stored on the helper.
                m_ConnectionPoint.Advise(pSink, out cookie);
                pSink.m_dwCookie = cookie;
                // Leaves the onLoad and onParseComplete delegates null on this helper, so their
                // removes pass over it.
                pSink.m_onUnloadDelegate = handler;
                m_aEventSinkHelpers.Add(pSink);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }

        public void remove_onUnload(IOmWindowEvents_onUnloadEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_aEventSinkHelpers == null)) {
                    return;
                }
                // count includes the helper about to be removed, because it is read before
                // RemoveAt.
                int count = m_aEventSinkHelpers.Count;
                int i = 0;
                if ((0 < m_aEventSinkHelpers.Count)) {
                    do {
                        IOmWindowEvents_SinkHelper helper = ((IOmWindowEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // The null test passes over helpers from the other two events; Equals
                        // compares delegates by target and method.
                        if (((helper.m_onUnloadDelegate != null) 
                                    && helper.m_onUnloadDelegate.Equals(handler))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // count is the size of the whole shared list. Example: with one onLoad
                            // and one onUnload helper, removing onUnload sees 2 and breaks, so the
                            // onLoad subscription remains.
                            if ((count > 1)) {
                                break;
                            }
                            // Reached only when the list held just this helper; releasing and
                            // clearing both fields makes the next add call Init.
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                        i = (i + 1);
                    }
                    while ((i < m_aEventSinkHelpers.Count));
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }

        public void add_onLoad(IOmWindowEvents_onLoadEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                IOmWindowEvents_SinkHelper pSink = new IOmWindowEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(pSink, out cookie);
                pSink.m_dwCookie = cookie;
                // Only the onLoad delegate is set, which is the field remove_onLoad compares.
                pSink.m_onLoadDelegate = handler;
                m_aEventSinkHelpers.Add(pSink);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }

        public void remove_onLoad(IOmWindowEvents_onLoadEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_aEventSinkHelpers == null)) {
                    return;
                }
                int count = m_aEventSinkHelpers.Count;
                int i = 0;
                if ((0 < m_aEventSinkHelpers.Count)) {
                    do {
                        IOmWindowEvents_SinkHelper helper = ((IOmWindowEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // Helpers from onUnload or onParseComplete adds fail the null test and are
                        // skipped.
                        if (((helper.m_onLoadDelegate != null) 
                                    && helper.m_onLoadDelegate.Equals(handler))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // Example: three helpers of any mix give count 3, so removing an
                            // onLoad handler leaves the connection point advised for the other
                            // two.
                            if ((count > 1)) {
                                break;
                            }
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                        i = (i + 1);
                    }
                    while ((i < m_aEventSinkHelpers.Count));
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }

        public void add_onParseComplete(IOmWindowEvents_onParseCompleteEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                IOmWindowEvents_SinkHelper pSink = new IOmWindowEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(pSink, out cookie);
                pSink.m_dwCookie = cookie;
                // Sets only the onParseComplete delegate; the helper goes at the end of the list,
                // so remove meets older subscriptions first.
                pSink.m_onParseCompleteDelegate = handler;
                m_aEventSinkHelpers.Add(pSink);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }

        public void remove_onParseComplete(IOmWindowEvents_onParseCompleteEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_aEventSinkHelpers == null)) {
                    return;
                }
                int count = m_aEventSinkHelpers.Count;
                int i = 0;
                if ((0 < m_aEventSinkHelpers.Count)) {
                    do {
                        IOmWindowEvents_SinkHelper helper = ((IOmWindowEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // Only helpers made by add_onParseComplete have this field set, so only
                        // they can match.
                        if (((helper.m_onParseCompleteDelegate != null) 
                                    && helper.m_onParseCompleteDelegate.Equals(handler))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // If no helper matches, i reaches the list size, the loop ends and
                            // nothing is unadvised or released.
                            if ((count > 1)) {
                                break;
                            }
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                        i = (i + 1);
                    }
                    while ((i < m_aEventSinkHelpers.Count));
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Stores the container only; the connection point is not looked up until an add needs it.
        /// </summary>
        public IOmWindowEvents_EventProvider(object connectionPointContainer) {
            m_ConnectionPointContainer = ((UCOMIConnectionPointContainer)(connectionPointContainer));
        }

        /// <summary>
        /// Calls Finalize directly, then suppresses finalization so the collector does not run it a
        /// second time.
        /// </summary>
        public void Dispose() {
            Finalize();
            GC.SuppressFinalize(this);
        }
    }
}
