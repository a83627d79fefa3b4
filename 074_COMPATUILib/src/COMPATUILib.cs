/*
 * Bridges events raised by a COM object through its connection points into .NET events, in two
 * provider classes with the same structure: one for a program view (ProgramListReady, DblClk) and
 * one for file selection (StateChanged, SelectionComplete). Each provider wraps the object it is
 * given as a connection-point container and looks up its connection point lazily, on the first
 * subscription. Each subscriber gets its own sink helper and its own Advise cookie, kept in a
 * shared list. Unsubscribing calls Unadvise for the first helper that holds the matching delegate,
 * and when the last helper goes, the connection point is released and reset so a later
 * subscription looks it up again.
 */
namespace COMPATUILib
{
    #pragma warning disable 108

    internal sealed partial class _IProgViewEvents_EventProvider : _IProgViewEvents_Event, System.IDisposable
    {
        private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Holds one sink helper per subscription, across both events; it stays null until the
        /// first add and goes back to null when the last helper is removed.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// A null value means "not yet connected"; each add checks it to decide whether Init must
        /// run first.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;
        /// <summary>
        /// Asks the container for the connection point matching the interface identified by the
        /// GUID below, and starts an empty helper list. It runs under the caller's lock, and again
        /// after a full teardown.
        /// </summary>
        private void Init()
        {
            System.Runtime.InteropServices.UCOMIConnectionPoint tmp = null;
            System.Guid tmp_guid = new System.Guid(new byte[]
            {
                0xc8, 0xfe, 0xcb, 0x4b, 0xd4, 0xc7, 0x48, 0x4a, 0xa7, 0xa5, 
		0x98, 0x24, 0xa6, 0xba, 0x87, 0x55
            });
            // Whatever FindConnectionPoint returns through tmp becomes the connection point that
            // Advise and Unadvise use below.
            m_ConnectionPointContainer.FindConnectionPoint(ref tmp_guid, out tmp);
            m_ConnectionPoint = tmp;
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        public event _IProgViewEvents_ProgramListReadyEventHandler ProgramListReady
        {
            add
            {
                // Both events, and Init, share this one lock, so the helper list and the
                // connection point change together.
                lock (this)
                {
                    if (m_ConnectionPoint == null)
                        Init();
                    // A new helper for each subscriber means each handler gets its own cookie, so
                    // handlers can be removed one by one.
                    _IProgViewEvents_SinkHelper helper = new _IProgViewEvents_SinkHelper();
                    int cookie = 0;
                    m_ConnectionPoint.Advise(helper, out cookie);
                    // The cookie is stored on the helper because Unadvise needs it later to detach
                    // exactly this sink.
                    helper.m_dwCookie = cookie;
                    // Only this event's delegate is set on the helper; its other delegate fields
                    // stay null, which is why remove checks for null before Equals.
                    helper.m_ProgramListReadyDelegate = value;
                    m_aEventSinkHelpers.Add(helper);
                }
            }
            remove
            {
                lock (this)
                {
                    // A null list means nothing was ever added, or everything was removed, so the
                    // loop does not run and removing is a no-op.
                    int aCount = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                    for (int i = 0; i < aCount; i++)
                    {
                        _IProgViewEvents_SinkHelper helper = (_IProgViewEvents_SinkHelper)(m_aEventSinkHelpers[i]);
                        // Only the first matching helper is removed, so if the same delegate was
                        // added twice, it must be removed twice.
                        if (helper.m_ProgramListReadyDelegate != null && helper.m_ProgramListReadyDelegate.Equals(value) == true)
                        {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // aCount was taken before RemoveAt, so 1 means the list is now empty.
                            // With two helpers, the first removal sees aCount 2 and keeps the
                            // connection; the second sees 1 and tears it down.
                            if (aCount == 1)
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            // Leaving the loop right after RemoveAt keeps it from reading past the
                            // now-shorter list.
                            break;
                        }
                    }
                }
            }
        }
        /// <summary>
        /// Same subscribe and unsubscribe pattern as ProgramListReady, but it sets and matches the
        /// DblClk delegate on the shared helpers.
        /// </summary>
        public event _IProgViewEvents_DblClkEventHandler DblClk
        {
            add
            {
                lock (this)
                {
                    if (m_ConnectionPoint == null)
                        Init();
                    _IProgViewEvents_SinkHelper helper = new _IProgViewEvents_SinkHelper();
                    int cookie = 0;
                    m_ConnectionPoint.Advise(helper, out cookie);
                    helper.m_dwCookie = cookie;
                    helper.m_DblClkDelegate = value;
                    m_aEventSinkHelpers.Add(helper);
                }
            }
            remove
            {
                lock (this)
                {
                    int aCount = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                    for (int i = 0; i < aCount; i++)
                    {
                        _IProgViewEvents_SinkHelper helper = (_IProgViewEvents_SinkHelper)(m_aEventSinkHelpers[i]);
                        if (helper.m_DblClkDelegate != null && helper.m_DblClkDelegate.Equals(value) == true)
                        {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (aCount == 1)
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
        }
        /// <summary>
        /// Only stores the container; no COM call happens until the first handler is added. A wrong
        /// object type fails here with an invalid cast.
        /// </summary>
        public _IProgViewEvents_EventProvider(System.Object obj)
        {
            m_ConnectionPointContainer = (System.Runtime.InteropServices.UCOMIConnectionPointContainer)obj;
        }
        
        public void Dispose()
        {
            // After Finalize runs, SuppressFinalize stops the garbage collector from running it a
            // second time for this object.
            Finalize();
            System.GC.SuppressFinalize(this);
        }
    }
    internal sealed partial class _ISelectFileEvents_EventProvider : _ISelectFileEvents_Event, System.IDisposable
    {
        /// <summary>
        /// The source COM object, used only by Init to find the connection point.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
        private System.Collections.ArrayList m_aEventSinkHelpers;
        private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;
        /// <summary>
        /// Same lazy lookup as in the program-view provider, but with the GUID of the
        /// file-selection event interface.
        /// </summary>
        private void Init()
        {
            System.Runtime.InteropServices.UCOMIConnectionPoint tmp = null;
            System.Guid tmp_guid = new System.Guid(new byte[]
            {
                0xa2, 0xb4, 0xfc, 0xfc, 0x56, 0x16, 0x8a, 0x45, 0x87, 0x13, 
		0x83, 0xd5, 0xfd, 0x9a, 0x9c, 0x54
            });
            m_ConnectionPointContainer.FindConnectionPoint(ref tmp_guid, out tmp);
            m_ConnectionPoint = tmp;
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        public event _ISelectFileEvents_StateChangedEventHandler StateChanged
        {
            add
            {
                lock (this)
                {
                    // This condition also holds again after the last handler is removed, so Init
                    // looks up a fresh connection point.
                    if (m_ConnectionPoint == null)
                        Init();
                    _ISelectFileEvents_SinkHelper helper = new _ISelectFileEvents_SinkHelper();
                    int cookie = 0;
                    m_ConnectionPoint.Advise(helper, out cookie);
                    helper.m_dwCookie = cookie;
                    helper.m_StateChangedDelegate = value;
                    m_aEventSinkHelpers.Add(helper);
                }
            }
            remove
            {
                lock (this)
                {
                    // Count taken up front; a mismatch in every helper leaves the list and
                    // connection untouched.
                    int aCount = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                    for (int i = 0; i < aCount; i++)
                    {
                        _ISelectFileEvents_SinkHelper helper = (_ISelectFileEvents_SinkHelper)(m_aEventSinkHelpers[i]);
                        if (helper.m_StateChangedDelegate != null && helper.m_StateChangedDelegate.Equals(value) == true)
                        {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // Unadvise has already detached this sink, so when it was the only
                            // one, the connection point can be released and both fields cleared.
                            if (aCount == 1)
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
        }
        /// <summary>
        /// Shares the list and the connection point with StateChanged, so removing the last handler
        /// of either event keeps the connection alive while the other event still has handlers.
        /// </summary>
        public event _ISelectFileEvents_SelectionCompleteEventHandler SelectionComplete
        {
            add
            {
                lock (this)
                {
                    if (m_ConnectionPoint == null)
                        Init();
                    _ISelectFileEvents_SinkHelper helper = new _ISelectFileEvents_SinkHelper();
                    int cookie = 0;
                    m_ConnectionPoint.Advise(helper, out cookie);
                    helper.m_dwCookie = cookie;
                    helper.m_SelectionCompleteDelegate = value;
                    m_aEventSinkHelpers.Add(helper);
                }
            }
            remove
            {
                lock (this)
                {
                    int aCount = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                    for (int i = 0; i < aCount; i++)
                    {
                        _ISelectFileEvents_SinkHelper helper = (_ISelectFileEvents_SinkHelper)(m_aEventSinkHelpers[i]);
                        if (helper.m_SelectionCompleteDelegate != null && helper.m_SelectionCompleteDelegate.Equals(value) == true)
                        {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (aCount == 1)
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
        }
        /// <summary>
        /// The cast runs here, so the object must support connection points when the provider is
        /// built.
        /// </summary>
        public _ISelectFileEvents_EventProvider(System.Object obj)
        {
            m_ConnectionPointContainer = (System.Runtime.InteropServices.UCOMIConnectionPointContainer)obj;
        }
        
        public void Dispose()
        {
            // Cleanup runs through Finalize, so explicit disposal and finalization share one path.
            Finalize();
            System.GC.SuppressFinalize(this);
        }
    }
    #pragma warning restore 108
}
