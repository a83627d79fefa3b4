/*
 * Bridges COM connection-point events from a layout manager object to .NET delegates for four
 * events. The constructor only keeps the container, and the first add_ call runs Init, which finds
 * the connection point and creates the sink list. Each add_ call advises a fresh sink carrying one
 * handler and stores it in the list with its cookie. Each remove_ call unadvises the first
 * matching sink; when the list empties, the connection point is released and both fields are
 * reset, so a later add_ runs Init again. Every add_ and remove_ holds the lock on this object for
 * its whole body.
 */
namespace BRADELIX {

    using System;
    using System.Runtime.InteropServices;
    using System.Collections;


    internal sealed partial class _IDdsLayoutManagerEvents_EventProvider : _IDdsLayoutManagerEvents_Event, System.IDisposable {

        /// <summary>
        /// Set once by the constructor and used only by Init to look up the connection point.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;

        /// <summary>
        /// Holds one sink per subscription, in the order they were added. It is null before the
        /// first add_ and again after the last remove_.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;

        /// <summary>
        /// Null until the first add_. The add_ methods use it as the flag that tells them whether
        /// Init must run.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// Runs under the lock held by an add_ method. It sets both m_ConnectionPoint and
        /// m_aEventSinkHelpers, so any earlier list is replaced by a new empty one.
        /// </summary>
        private void Init() {
            System.Runtime.InteropServices.UCOMIConnectionPoint aPoint = null;
            System.Guid g;
            // These 16 bytes build the interface ID of the event source that FindConnectionPoint
            // is asked for.
            byte[] bgui = new byte[16];
            bgui[0] = 6;
            bgui[1] = 117;
            bgui[2] = 132;
            bgui[3] = 95;
            bgui[4] = 23;
            bgui[5] = 62;
            bgui[6] = 211;
            bgui[7] = 17;
            bgui[8] = 186;
            bgui[9] = 187;
            bgui[10] = 0;
            bgui[11] = 192;
            bgui[12] = 79;
            bgui[13] = 114;
            bgui[14] = 251;
            bgui[15] = 78;
            g = new System.Guid(bgui);
            m_ConnectionPointContainer.FindConnectionPoint(ref g, out aPoint);
            m_ConnectionPoint = aPoint;
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }

        /// <summary>
        /// Each call adds a separate subscription, so adding the same handler twice creates two
        /// sinks and two COM advisories.
        /// </summary>
        public void add_HitTest(_IDdsLayoutManagerEvents_HitTestEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                // Covers both the very first subscription and the first one after the list was
                // emptied and the connection point released.
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                _IDdsLayoutManagerEvents_SinkHelper sink = new _IDdsLayoutManagerEvents_SinkHelper();
                int cookie = 0;
                // Advise registers the sink with the COM source and returns the cookie that the
                // matching remove_ method later passes to Unadvise.
                m_ConnectionPoint.Advise(sink, out cookie);
                sink.m_dwCookie = cookie;
                // This method sets only the HitTest delegate on the new sink, which is what
                // remove_HitTest matches on.
                sink.m_HitTestDelegate = handler;
                m_aEventSinkHelpers.Add(sink);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes at most one subscription: the first sink, in add order, whose HitTest delegate
        /// equals handler. After two identical adds, one remove leaves one sink still advised. A
        /// handler that was never added, or a call while no subscriptions exist, changes nothing.
        /// </summary>
        public void remove_HitTest(_IDdsLayoutManagerEvents_HitTestEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                int i = 0;
                // The null check covers the state after the last subscription was removed, when
                // the list field is null.
                for (
                ; ((m_aEventSinkHelpers != null) && (i < m_aEventSinkHelpers.Count)); 
                 i = (i + 1)) {
                    _IDdsLayoutManagerEvents_SinkHelper sink = ((_IDdsLayoutManagerEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                    if (((sink.m_HitTestDelegate != null) 
                                && sink.m_HitTestDelegate.Equals(handler))) {
                        // The sink is taken out of the list before Unadvise, so if Unadvise
                        // throws, the sink is already gone from the list.
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(sink.m_dwCookie);
                        // Releasing the connection point when the last sink goes lets the COM
                        // source be freed. Nulling both fields makes the next add_ call Init
                        // again.
                        if ((m_aEventSinkHelpers.Count == 0)) {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        // Stops after the first match, which also avoids reading the list after it
                        // may have been set to null.
                        break;
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same pattern as add_HitTest, storing the handler in the sink's QueryValidAttachPoints
        /// delegate.
        /// </summary>
        public void add_QueryValidAttachPoints(_IDdsLayoutManagerEvents_QueryValidAttachPointsEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                _IDdsLayoutManagerEvents_SinkHelper sink = new _IDdsLayoutManagerEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(sink, out cookie);
                sink.m_dwCookie = cookie;
                sink.m_QueryValidAttachPointsDelegate = handler;
                m_aEventSinkHelpers.Add(sink);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same search and cleanup as remove_HitTest, matching only on the QueryValidAttachPoints
        /// delegate. All four event kinds share one list and one connection point, so removing the
        /// last sink of any kind releases it.
        /// </summary>
        public void remove_QueryValidAttachPoints(_IDdsLayoutManagerEvents_QueryValidAttachPointsEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                int i = 0;
                for (
                ; ((m_aEventSinkHelpers != null) && (i < m_aEventSinkHelpers.Count)); 
                 i = (i + 1)) {
                    _IDdsLayoutManagerEvents_SinkHelper sink = ((_IDdsLayoutManagerEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                    if (((sink.m_QueryValidAttachPointsDelegate != null) 
                                && sink.m_QueryValidAttachPointsDelegate.Equals(handler))) {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(sink.m_dwCookie);
                        if ((m_aEventSinkHelpers.Count == 0)) {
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
        /// Same as add_HitTest, for the UpdateAttachPoints event.
        /// </summary>
        public void add_UpdateAttachPoints(_IDdsLayoutManagerEvents_UpdateAttachPointsEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                _IDdsLayoutManagerEvents_SinkHelper sink = new _IDdsLayoutManagerEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(sink, out cookie);
                sink.m_dwCookie = cookie;
                sink.m_UpdateAttachPointsDelegate = handler;
                m_aEventSinkHelpers.Add(sink);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same as remove_HitTest, matching on the UpdateAttachPoints delegate.
        /// </summary>
        public void remove_UpdateAttachPoints(_IDdsLayoutManagerEvents_UpdateAttachPointsEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                int i = 0;
                for (
                ; ((m_aEventSinkHelpers != null) && (i < m_aEventSinkHelpers.Count)); 
                 i = (i + 1)) {
                    _IDdsLayoutManagerEvents_SinkHelper sink = ((_IDdsLayoutManagerEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                    if (((sink.m_UpdateAttachPointsDelegate != null) 
                                && sink.m_UpdateAttachPointsDelegate.Equals(handler))) {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(sink.m_dwCookie);
                        if ((m_aEventSinkHelpers.Count == 0)) {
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
        /// Same as add_HitTest, for the UpdateSurface event.
        /// </summary>
        public void add_UpdateSurface(_IDdsLayoutManagerEvents_UpdateSurfaceEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                _IDdsLayoutManagerEvents_SinkHelper sink = new _IDdsLayoutManagerEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(sink, out cookie);
                sink.m_dwCookie = cookie;
                sink.m_UpdateSurfaceDelegate = handler;
                m_aEventSinkHelpers.Add(sink);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same as remove_HitTest, matching on the UpdateSurface delegate.
        /// </summary>
        public void remove_UpdateSurface(_IDdsLayoutManagerEvents_UpdateSurfaceEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                int i = 0;
                for (
                ; ((m_aEventSinkHelpers != null) && (i < m_aEventSinkHelpers.Count)); 
                 i = (i + 1)) {
                    _IDdsLayoutManagerEvents_SinkHelper sink = ((_IDdsLayoutManagerEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                    if (((sink.m_UpdateSurfaceDelegate != null) 
                                && sink.m_UpdateSurfaceDelegate.Equals(handler))) {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(sink.m_dwCookie);
                        if ((m_aEventSinkHelpers.Count == 0)) {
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
        /// The cast throws InvalidCastException if container does not implement
        /// UCOMIConnectionPointContainer. No COM call is made here, so the connection point is
        /// looked up only when the first handler is added.
        /// </summary>
        public _IDdsLayoutManagerEvents_EventProvider(System.Object container) {
            m_ConnectionPointContainer = ((System.Runtime.InteropServices.UCOMIConnectionPointContainer)(container));
        }

        /// <summary>
        /// Calls Finalize directly, then tells the garbage collector not to run the finalizer again
        /// for this object.
        /// </summary>
        public void Dispose() {
            Finalize();
            System.GC.SuppressFinalize(this);
        }
    }
}
