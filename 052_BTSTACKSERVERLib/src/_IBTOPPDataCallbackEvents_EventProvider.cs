/*
 * Bridges a COM connection point to .NET event subscription for the OnDataRequest event. Each add
 * wraps the handler in its own sink, advises that sink on the connection point and keeps it in a
 * list. The connection point is looked up only on the first add, and it is released once the last
 * sink is removed, so a later add looks it up again. Add and remove lock on the provider instance,
 * so the two never run against the same provider at once.
 */
namespace BTSTACKSERVERLib {
    using System;
    using System.Runtime.InteropServices;
    using System.Collections;
    
    
    /// <summary>
    ///Supporting class for the _IBTOPPDataCallbackEvents event. 
    ///</summary>
    internal sealed partial class _IBTOPPDataCallbackEvents_EventProvider : _IBTOPPDataCallbackEvents_Event, IDisposable {
        
        /// <summary>
        ///<p>Class that performs the actual advising and unadvising for a connection point. An instance
        // of this class is created for each connection point the connectable object supports.</p>
        // <p>A SinkHelper does not expose any public methods or properties and is not meant to be used directly.</p>
        // </summary>
        
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        
        /// <summary>
        /// One sink per subscribed handler. It is null before the first add and again after the
        /// last remove, so remove checks for null before it scans.
        /// </summary>
        private ArrayList m_aEventSinkHelpers;
        
        private UCOMIConnectionPoint m_ConnectionPoint;
        
        private void Init() {
            UCOMIConnectionPoint pCP = null;
            Guid IID_Event;
            // Interface ID of the outgoing event interface; FindConnectionPoint uses it to pick
            // the matching connection point from the container.
            IID_Event = new Guid(new byte[] {
                    129, 
                    61, 
                    66, 
                    35, 
                    146, 
                    196, 
                    212, 
                    17, 
                    145, 
                    133, 
                    0, 
                    128, 
                    189, 
                    8, 
                    8, 
                    8});
            m_ConnectionPointContainer.FindConnectionPoint(ref IID_Event, out pCP);
            m_ConnectionPoint = pCP;
            // The list is created together with the connection point, so the two become non-null
            // as a pair.
            m_aEventSinkHelpers = new ArrayList();
        }
        
        /// <summary>
        ///Adds an event handler for OnDataRequest
        ///</summary>
        public void add_OnDataRequest(_IBTOPPDataCallbackEvents_OnDataRequestEventHandler h) {
            lock(this) {
                // The connection point is located only when the first handler arrives, or after
                // the last handler was removed and it was released.
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                _IBTOPPDataCallbackEvents_SinkHelper helper = new _IBTOPPDataCallbackEvents_SinkHelper();
                int cookie = 0;
                // Advise hands the sink to the COM object and returns a cookie. The cookie is kept
                // on the sink because Unadvise needs it later to detach exactly this sink.
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnDataRequestDelegate = h;
                m_aEventSinkHelpers.Add(helper);
            }
        }
        
        /// <summary>
        ///Removes an event handler for OnDataRequest
        ///</summary>
        public void remove_OnDataRequest(_IBTOPPDataCallbackEvents_OnDataRequestEventHandler h) {
            lock(this) {
                int count = 0;
                int index = 0;
                if ((m_aEventSinkHelpers == null)) {
                    return;
                }
                count = m_aEventSinkHelpers.Count;
                if ((index < count)) {
                    do {
                        _IBTOPPDataCallbackEvents_SinkHelper helper = ((_IBTOPPDataCallbackEvents_SinkHelper)(m_aEventSinkHelpers[index]));
                        if (((helper.m_OnDataRequestDelegate != null) 
                                    && helper.m_OnDataRequestDelegate.Equals(h))) {
                            // Only the first sink whose delegate equals h is removed, so a handler
                            // added twice needs two removes. count was read before RemoveAt, so
                            // count == 1 means the list is now empty. Example: with one handler,
                            // count is 1, its sink is unadvised and the connection point is
                            // released.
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
        
        public _IBTOPPDataCallbackEvents_EventProvider(object container) {
            m_ConnectionPointContainer = ((UCOMIConnectionPointContainer)(container));
        }
        
        /// <summary>
        /// Runs the finalization cleanup now, then tells the garbage collector to skip the
        /// finalizer so the cleanup does not run twice.
        /// </summary>
        public void Dispose() {
            Finalize();
            System.GC.SuppressFinalize(this);
        }
    }
}
