/*
 * Connects managed Click handlers to a COM object's event connection point. The constructor only
 * stores the container. The connection point and sink list are created lazily by Init on the first
 * add_Click and torn down when the last sink is removed, so a later add runs Init again. Each
 * handler gets its own sink helper, registered with Advise, and the returned cookie lets
 * remove_Click Unadvise exactly that sink. Add and remove both lock on the instance, so setup and
 * teardown never interleave.
 */
namespace HHCTRLLib {
    
    /// <summary>
    /// _HHCtrlEvents_EventProvider implements a Event Provider that implements the _HHCtrlEvents_Event interface in order to support
    /// events for the  _HHCtrlEvents dispinterface and uses Connection points go raise the events
    /// </summary>
    internal sealed partial class _HHCtrlEvents_EventProvider : _HHCtrlEvents_Event, System.IDisposable {
        
        /// <summary>
        /// Set only by the constructor; the cast there throws if the object is not a connection
        /// point container.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
        
        private System.Collections.ArrayList m_aEventSinkHelpers;
        
        private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;
        
        private void Init() {
            System.Runtime.InteropServices.UCOMIConnectionPoint tempConnectionPoint = null;
            // Looks up the connection point for the event interface this fixed GUID identifies,
            // replaces any earlier point, and starts an empty sink list.
            System.Guid g = new System.Guid(new byte[] {
                        163,
                        128,
                        184,
                        173,
                        255,
                        216,
                        207,
                        17,
                        147,
                        119,
                        0,
                        170,
                        0,
                        59,
                        122,
                        17});
            m_ConnectionPointContainer.FindConnectionPoint(ref g, out tempConnectionPoint);
            m_ConnectionPoint = tempConnectionPoint;
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        // Add the callback in the sinkHelper to the event
        public void add_Click(_HHCtrlEvents_ClickEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_ConnectionPoint == null)) {
                    this.Init();
                }
                // Each call creates a separate sink, so adding the same handler twice advises
                // twice and needs two removes.
                _HHCtrlEvents_SinkHelper _sinkHelper = new _HHCtrlEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(_sinkHelper, out cookie);
                // The cookie is kept so this exact connection can be unadvised later.
                _sinkHelper.m_dwCookie = cookie;
                _sinkHelper.m_ClickDelegate = handler;
                m_aEventSinkHelpers.Add(_sinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        // Remove the callback in the sinkHelper from the event
        public void remove_Click(_HHCtrlEvents_ClickEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                // The list is null before any add and after the last sink was removed, so a remove
                // at those times does nothing.
                if ((m_aEventSinkHelpers == null)) {
                    return;
                }
                int count = m_aEventSinkHelpers.Count;
                // Only the first matching sink is removed, and the break right after RemoveAt
                // means the shifted indices are never read. If nothing matches, nothing changes.
                for (int index = 0; (index < count); index = (index + 1)) {
                    _HHCtrlEvents_SinkHelper _sinkHelper = ((_HHCtrlEvents_SinkHelper)(m_aEventSinkHelpers[index]));
                    if (((_sinkHelper.m_ClickDelegate != null) 
                                && _sinkHelper.m_ClickDelegate.Equals(handler))) {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(_sinkHelper.m_dwCookie);
                        // count was read before RemoveAt, so it is 1 only when this was the last
                        // sink. With two handlers, the first remove keeps the point open. The
                        // second releases it and nulls both fields, so the next add calls Init
                        // again.
                        if ((count == 1)) {
                            // We are done with the event so release the cp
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
        
        public _HHCtrlEvents_EventProvider(object connectionPointContainerObject) {
            m_ConnectionPointContainer = ((System.Runtime.InteropServices.UCOMIConnectionPointContainer)(connectionPointContainerObject));
        }
        
        public void Dispose() {
            Finalize();
            System.GC.SuppressFinalize(this);
        }
    }
}
