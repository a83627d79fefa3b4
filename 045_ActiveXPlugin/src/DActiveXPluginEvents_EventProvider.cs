/*
 * Connects managed event handling to a native COM object through its connection point container.
 * The constructor only stores the container, and Init must run before m_ConnectionPoint or
 * m_aEventSinkHelpers is used.
 */
namespace ActiveXPlugin {
    using System;
    using System.Runtime.InteropServices;
    using System.Collections;
    
    internal sealed partial class DActiveXPluginEvents_EventProvider : DActiveXPluginEvents_Event, IDisposable {
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        private ArrayList m_aEventSinkHelpers;
        private UCOMIConnectionPoint m_ConnectionPoint;
        
        private void Init() {
            UCOMIConnectionPoint pCP = null;
            // The identifier of the outgoing event interface whose connection point is requested.
            Guid g_IID_DActiveXPluginEvents = new Guid(0x6dd38d2, 0xd187, 0x11cf, 0xa8, 0xd, 0, 0xc0, 0x4f, 0xd7, 0x4a, 0xd8);
            m_ConnectionPointContainer.FindConnectionPoint(ref g_IID_DActiveXPluginEvents, out pCP);
            m_ConnectionPoint = pCP;
            m_aEventSinkHelpers = new ArrayList();
        }
        
        public DActiveXPluginEvents_EventProvider(object container) {
            // The cast throws InvalidCastException if the object is not a connection point
            // container.
            m_ConnectionPointContainer = ((UCOMIConnectionPointContainer)(container));
        }
        
        public void Dispose() {
            // Runs the finalization cleanup now, then suppresses the finalizer so that cleanup is
            // not repeated.
            Finalize();
            System.GC.SuppressFinalize(this);
        }
    }
}
