/*
 * Connects .NET handlers for the status, progress and completion events of a data collection to
 * the COM connection point of its source. The source is kept as a connection point container, and
 * the connection point itself is fetched lazily by the first add. Every add advises a fresh sink
 * helper, records its cookie and stores the one handler it forwards. Every remove unadvises the
 * first sink with an equal handler and, if the list then becomes empty, releases the connection
 * point. Dispose unadvises whatever sinks remain, and all methods share one lock on the provider.
 */
namespace HelpServiceTypeLib
{
    using System;
    using System.Runtime.InteropServices;
    using System.Collections;

    // COM event source; implements DSAFDataCollectionEvents_Event
    internal sealed partial class DSAFDataCollectionEvents_EventProvider : DSAFDataCollectionEvents_Event, IDisposable
    {
        /// <summary>
        /// Assigned only in the constructor and kept for the provider's whole life, so Init can
        /// query it again after a full release.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Shared list of sink helpers for all three events, one per add, in add order; it is
        /// created and cleared at the same points as m_ConnectionPoint.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// Null before the first add, after the last remove and after Dispose; the adds test this
        /// null to decide whether Init must run.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;
        
        // Delayed init based on interface guid
        private void Init()
        {
            System.Runtime.InteropServices.UCOMIConnectionPoint pConnectionPoint = null;
            // The sixteen bytes form the id of the event interface that the connection point is
            // requested for.
            System.Guid guid = new System.Guid(new byte[] {
                        0x91,
                        0x41,
                        0x3e,
                        0x83,
                        0xf7,
                        0xaf,
                        0xc3,
                        0x4a,
                        0xaa,
                        0xc2,
                        0x9f,
                        0x24,
                        0xc1,
                        0x45,
                        0x7b,
                        0xce});
            // Storing the result and starting an empty list discards any previous sinks, which is
            // why Init runs only when m_ConnectionPoint is null.
            m_ConnectionPointContainer.FindConnectionPoint(ref guid, out pConnectionPoint);
            m_ConnectionPoint = pConnectionPoint;
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        // Delegate add/remove for event onComplete
        public void add_onComplete(DSAFDataCollectionEvents_onCompleteEventHandler handler)
        {
            // The lock on the provider makes the null check, Init and the list update one step for
            // other threads using this provider.
            System.Threading.Monitor.Enter(this);
            try
            {
                // This is true for the very first handler, and again after the last handler was
                // removed or after Dispose.
                if (null == m_ConnectionPoint)
                {
                    Init();
                }
                DSAFDataCollectionEvents_SinkHelper sinkhelper;
                sinkhelper = new DSAFDataCollectionEvents_SinkHelper();
                int cookie = 0;
                // Advising a new sink per handler means the source calls each handler through its
                // own connection, and this sink ignores progress and status calls because those
                // delegates stay null.
                m_ConnectionPoint.Advise(sinkhelper, out cookie);
                // The cookie identifies this connection to Unadvise later; if Advise fails,
                // nothing is listed and finally releases the lock.
                sinkhelper.m_dwCookie = cookie;
                sinkhelper.m_onCompleteDelegate = handler;
                m_aEventSinkHelpers.Add(sinkhelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        // Delegate add/remove for event onComplete
        public void remove_onComplete(DSAFDataCollectionEvents_onCompleteEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                int i;
                // A null list yields a count of zero, so removing a handler that was never added,
                // or removing after a full release, changes nothing.
                int count = (null == m_aEventSinkHelpers) ? 0 : m_aEventSinkHelpers.Count;
                for (i = 0; (i < count); i = (i + 1))
                {
                    DSAFDataCollectionEvents_SinkHelper sinkhelper;
                    sinkhelper = ((DSAFDataCollectionEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                    // Equality is Delegate.Equals (same target and method), and the scan runs from
                    // the front, so a handler added twice needs two removes.
                    if ((null != sinkhelper.m_onCompleteDelegate) 
                                && sinkhelper.m_onCompleteDelegate.Equals(handler))
                    {
                        // Breaking right after RemoveAt means the loop never visits the shifted
                        // positions.
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(sinkhelper.m_dwCookie);
                        // count was read before RemoveAt, so 1 means this was the only sink: with
                        // three sinks listed, removals see 3, then 2, and only the third removal,
                        // seeing 1, releases the connection point.
                        if ((count == 1))
                        {
                            // Nulling both fields makes the next add behave like the first one and
                            // call Init.
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        // Delegate add/remove for event onProgress
        public void add_onProgress(DSAFDataCollectionEvents_onProgressEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (null == m_ConnectionPoint)
                {
                    Init();
                }
                DSAFDataCollectionEvents_SinkHelper sinkhelper;
                sinkhelper = new DSAFDataCollectionEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(sinkhelper, out cookie);
                sinkhelper.m_dwCookie = cookie;
                // Identical to add_onComplete except that only the progress delegate is set on the
                // new sink.
                sinkhelper.m_onProgressDelegate = handler;
                m_aEventSinkHelpers.Add(sinkhelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        // Delegate add/remove for event onProgress
        public void remove_onProgress(DSAFDataCollectionEvents_onProgressEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                int i;
                int count = (null == m_aEventSinkHelpers) ? 0 : m_aEventSinkHelpers.Count;
                for (i = 0; (i < count); i = (i + 1))
                {
                    DSAFDataCollectionEvents_SinkHelper sinkhelper;
                    sinkhelper = ((DSAFDataCollectionEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                    // Sinks added for completion or status never match here, because their
                    // progress delegate is null.
                    if ((null != sinkhelper.m_onProgressDelegate) 
                                && sinkhelper.m_onProgressDelegate.Equals(handler))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(sinkhelper.m_dwCookie);
                        // The list holds sinks of all three events, so the connection point stays
                        // alive while any handler of any kind remains.
                        if ((count == 1))
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        // Delegate add/remove for event onStatusChange
        public void add_onStatusChange(DSAFDataCollectionEvents_onStatusChangeEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (null == m_ConnectionPoint)
                {
                    Init();
                }
                DSAFDataCollectionEvents_SinkHelper sinkhelper;
                sinkhelper = new DSAFDataCollectionEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(sinkhelper, out cookie);
                sinkhelper.m_dwCookie = cookie;
                // Each status handler gets its own sink and cookie, just as the other event kinds
                // do.
                sinkhelper.m_onStatusChangeDelegate = handler;
                m_aEventSinkHelpers.Add(sinkhelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        // Delegate add/remove for event onStatusChange
        public void remove_onStatusChange(DSAFDataCollectionEvents_onStatusChangeEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                int i;
                int count = (null == m_aEventSinkHelpers) ? 0 : m_aEventSinkHelpers.Count;
                for (i = 0; (i < count); i = (i + 1))
                {
                    DSAFDataCollectionEvents_SinkHelper sinkhelper;
                    sinkhelper = ((DSAFDataCollectionEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                    if ((null != sinkhelper.m_onStatusChangeDelegate) 
                                && sinkhelper.m_onStatusChangeDelegate.Equals(handler))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(sinkhelper.m_dwCookie);
                        // Removing a status handler while a progress handler is still listed sees
                        // count 2 here and keeps the connection point.
                        if ((count == 1))
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        // Constructor
        public DSAFDataCollectionEvents_EventProvider(object objSource)
        {
            // No connection is attempted here; the cast throws InvalidCastException when the
            // source is not a connection point container.
            m_ConnectionPointContainer = ((System.Runtime.InteropServices.UCOMIConnectionPointContainer)(objSource));
        }
        
        /// <summary>
        /// Unadvises every sink still listed and releases the connection point.
        /// </summary>
        public void Dispose()
        {
            // The provider lock keeps Dispose from running in the middle of an add or remove.
            System.Threading.Monitor.Enter(this);
            try
            {
                // Skipped when no handler is attached, so repeated Dispose calls do nothing after
                // the first.
                if ((m_ConnectionPoint != null))
                {
                    // Every remaining sink is unadvised by its stored cookie before its connection
                    // point is released.
                    foreach (DSAFDataCollectionEvents_SinkHelper sinkhelper in m_aEventSinkHelpers)
                    {
                        m_ConnectionPoint.Unadvise(sinkhelper.m_dwCookie);
                    }
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                    m_ConnectionPoint = null;
                    // m_ConnectionPointContainer is left set, so an add after Dispose would run
                    // Init again and reconnect.
                    m_aEventSinkHelpers = null;
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
            // Outside the lock, this asks the runtime not to finalize this object.
            System.GC.SuppressFinalize(this);
        }
    }
}
