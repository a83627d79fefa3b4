/*
 * Connects .NET handlers for three link events, onMouseOver, onClick and MouseMove, to a single
 * COM connection point. Every add creates a new sink helper, sets only the delegate field for its
 * own event, advises it and keeps it with its cookie in one list shared by all three events. Each
 * remove unadvises the first helper in that list whose delegate for that event equals the handler.
 * The connection point is looked up on the first add of any event and released when the shared
 * list drops from one helper to none. All six accessors lock the instance, so adds and removes on
 * different events never interleave.
 */
namespace IEScriptObjectModel {
    using System;
    using System.Runtime.InteropServices;
    
    internal sealed partial class IOmLinkEvents_EventProvider : IOmLinkEvents_Event, IDisposable {
        /// <summary>
        /// Supplied by the constructor and used only by Init, which runs again after each full
        /// release, so it has to stay valid for the provider's lifetime.
        /// </summary>
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Shared by all three events; a helper for onClick and one for MouseMove count alike
        /// toward the size remove checks.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// Null until the first add and after the last removal; add calls Init on seeing null.
        /// </summary>
        private UCOMIConnectionPoint m_ConnectionPoint;
        
        /// <summary>
        /// Finds the connection point for the event interface the GUID identifies and opens a fresh
        /// sink list; both fields are set here and cleared together in remove.
        /// </summary>
        private void Init() {
            UCOMIConnectionPoint pCP = null;
            Guid guid = new Guid("163BB1E3-6E00-11CF-837A-48DC04C10000");
            m_ConnectionPointContainer.FindConnectionPoint(ref guid, out pCP);
            m_ConnectionPoint = pCP;
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }

        public void add_onMouseOver(IOmLinkEvents_onMouseOverEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                // A new helper per handler means adding the same handler twice makes two
                // subscriptions, and each needs its own remove.
                IOmLinkEvents_SinkHelper pSink = new IOmLinkEvents_SinkHelper();
                int cookie = 0;
                // The cookie identifies this subscription to the connection point and is kept on
                // the helper for Unadvise.
                m_ConnectionPoint.Advise(pSink, out cookie);
                pSink.m_dwCookie = cookie;
                // Only the onMouseOver field is set, so the other two delegates on this helper
                // stay null and the other removes skip it.
                pSink.m_onMouseOverDelegate = handler;
                m_aEventSinkHelpers.Add(pSink);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }

        public void remove_onMouseOver(IOmLinkEvents_onMouseOverEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_aEventSinkHelpers == null)) {
                    return;
                }
                // count is read before RemoveAt, so it is the list size including the helper about
                // to go.
                int count = m_aEventSinkHelpers.Count;
                int i = 0;
                if ((0 < m_aEventSinkHelpers.Count)) {
                    do {
                        IOmLinkEvents_SinkHelper helper = ((IOmLinkEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // The null check skips helpers created for other events; Equals compares
                        // delegates by target and method.
                        if (((helper.m_onMouseOverDelegate != null) 
                                    && helper.m_onMouseOverDelegate.Equals(handler))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // count covers the whole shared list, not just onMouseOver helpers.
                            // Example: after adding onClick then onMouseOver, count is 2 here, so
                            // the onClick helper keeps the connection point alive.
                            if ((count > 1)) {
                                break;
                            }
                            // Reached only when the removed helper was the last in the list;
                            // clearing both fields makes the next add of any event run Init.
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

        public void add_onClick(IOmLinkEvents_onClickEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                IOmLinkEvents_SinkHelper pSink = new IOmLinkEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(pSink, out cookie);
                pSink.m_dwCookie = cookie;
                // Sets only the onClick delegate, which is what remove_onClick matches on.
                pSink.m_onClickDelegate = handler;
                m_aEventSinkHelpers.Add(pSink);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }

        public void remove_onClick(IOmLinkEvents_onClickEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_aEventSinkHelpers == null)) {
                    return;
                }
                int count = m_aEventSinkHelpers.Count;
                int i = 0;
                if ((0 < m_aEventSinkHelpers.Count)) {
                    do {
                        IOmLinkEvents_SinkHelper helper = ((IOmLinkEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // Matches only helpers created by add_onClick, since only those have this
                        // field set.
                        if (((helper.m_onClickDelegate != null) 
                                    && helper.m_onClickDelegate.Equals(handler))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // Example: with one onMouseOver and one onClick helper, removing
                            // onClick sees count 2, breaks, and leaves the onMouseOver
                            // subscription advised.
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

        public void add_MouseMove(IOmLinkEvents_MouseMoveEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                IOmLinkEvents_SinkHelper pSink = new IOmLinkEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(pSink, out cookie);
                pSink.m_dwCookie = cookie;
                // Sets only the MouseMove delegate; the helper is appended after all earlier ones,
                // so remove finds the oldest matching subscription first.
                pSink.m_MouseMoveDelegate = handler;
                m_aEventSinkHelpers.Add(pSink);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }

        public void remove_MouseMove(IOmLinkEvents_MouseMoveEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_aEventSinkHelpers == null)) {
                    return;
                }
                int count = m_aEventSinkHelpers.Count;
                int i = 0;
                if ((0 < m_aEventSinkHelpers.Count)) {
                    do {
                        IOmLinkEvents_SinkHelper helper = ((IOmLinkEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // Matches only helpers that add_MouseMove created, since only those set
                        // this field.
                        if (((helper.m_MouseMoveDelegate != null) 
                                    && helper.m_MouseMoveDelegate.Equals(handler))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // If the handler matches no helper, the loop ends when i reaches the
                            // list size and nothing is unadvised or released.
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
        /// Only stores the container; no connection point is looked up until the first add.
        /// </summary>
        public IOmLinkEvents_EventProvider(object connectionPointContainer) {
            m_ConnectionPointContainer = ((UCOMIConnectionPointContainer)(connectionPointContainer));
        }
        
        /// <summary>
        /// Calls Finalize directly, then tells the garbage collector not to finalize this object
        /// again.
        /// </summary>
        public void Dispose() {
            Finalize();
            GC.SuppressFinalize(this);
        }
    }
}
