/*
 * Connects .NET handlers for the ServiceRequest event to a COM connection point. The constructor
 * keeps the connection point container. The first add looks up the connection point, and every add
 * advises a new sink helper that holds the handler and its cookie. Remove unadvises the first sink
 * whose delegate equals the handler. Once the last sink is gone, it releases the connection point,
 * so a later add looks it up again. Add and remove both lock on the instance.
 */
namespace TVCLib { 
    using System.Runtime.InteropServices;
    
    internal sealed partial class _DTvcEvents_EventProvider : _DTvcEvents_Event, System.IDisposable {
        private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
        private System.Collections.ArrayList m_aEventSinkHelpers;
        private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;

        private void Init()
        {
            UCOMIConnectionPoint pNewConnectionPoint = null;
            // Interface ID of the event interface, passed to FindConnectionPoint to select the
            // connection point.
            System.Guid EventsGuid = new System.Guid(new byte[] {
                0xa5, 0xd, 0xeb, 0xdf, 0x48, 0xd6, 0xd4, 0x11, 0x9c, 0x5f, 0xea, 0x48, 0xb7, 0xe9, 0x39, 0x3d});
            m_ConnectionPointContainer.FindConnectionPoint(ref EventsGuid, out pNewConnectionPoint);
            m_ConnectionPoint = pNewConnectionPoint;
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }

        public void add_ServiceRequest(_DTvcEvents_ServiceRequestEventHandler eventHandler)
        {
            System.Threading.Monitor.Enter(this);
            try {
                if (m_ConnectionPoint == null) {
                    Init();
                }
                // Each call advises its own sink, so adding the same handler twice creates two
                // subscriptions, and each needs its own remove.
                _DTvcEvents_SinkHelper eventSinkHelper = new _DTvcEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
                // The cookie is stored so remove can pass it to Unadvise.
                eventSinkHelper.m_dwCookie = cookie;
                eventSinkHelper.m_ServiceRequestDelegate = eventHandler;
                m_aEventSinkHelpers.Add(eventSinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }

        public void remove_ServiceRequest(_DTvcEvents_ServiceRequestEventHandler eventHandler)
        {
            System.Threading.Monitor.Enter(this);
            try {
                // This is null before the first add and again after the last sink is removed, so
                // there is nothing to unadvise.
                if (m_aEventSinkHelpers == null) {
                    return;
                }
                int eventSinkCount = m_aEventSinkHelpers.Count;
                for (int eventCntr = 0; eventCntr < eventSinkCount; ++eventCntr) {
                    _DTvcEvents_SinkHelper eventSinkHelper = ((_DTvcEvents_SinkHelper) m_aEventSinkHelpers[eventCntr]);
                    if ((((eventSinkHelper.m_ServiceRequestDelegate != null) 
                                && eventSinkHelper.m_ServiceRequestDelegate.Equals(eventHandler)) == true)) {
                        m_aEventSinkHelpers.RemoveAt(eventCntr);
                        m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                        // The count was read before RemoveAt, so 1 means the list is now empty.
                        // Clearing both fields makes the next add call Init again.
                        if ((eventSinkCount == 1)) {
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        // Only the first match is removed, and stopping here also keeps the loop
                        // from indexing past the shortened list.
                        break;
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }

        public _DTvcEvents_EventProvider(object pUnkCP)
        {
            m_ConnectionPointContainer = ((UCOMIConnectionPointContainer) pUnkCP);
        }

        public void Dispose()
        {
            // Looks up a nonpublic instance method named Finalize and invokes it, then tells the
            // garbage collector not to call the finalizer later.
            this.GetType().GetMethod("Finalize", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).Invoke(this, null);
            System.GC.SuppressFinalize(this);
        }
    }
}
