/*
 * Connects .NET onSubmit handlers to a COM connection point. Each added handler gets its own sink
 * helper, which is advised on the connection point and kept in a list together with its cookie so
 * that removal can unadvise it. The connection point is looked up on the first add and released
 * when the last sink helper is removed, so the next add looks it up again. Every add and remove
 * runs under a lock on the instance.
 */
namespace IEScriptObjectModel {
    using System;
    using System.Runtime.InteropServices;
    
    internal sealed partial class IOmFormEvents_EventProvider : IOmFormEvents_Event, IDisposable {

        /// <summary>
        /// Set once by the constructor; Init reads from it whenever the connection point is null,
        /// so the container must still be usable at every such add.
        /// </summary>
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;

        /// <summary>
        /// Holds one sink helper per added handler; null before the first add and again after the
        /// last removal, which is what remove tests first.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;

        private UCOMIConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// Looks up the connection point for the outgoing interface named by the GUID and starts an
        /// empty sink list, pairing the two fields so add can test just the connection point.
        /// </summary>
        private void Init() {
            UCOMIConnectionPoint pCP = null;
            Guid guid;
            guid = new Guid("0D04D284-6BEC-11CF-8B97-00AA00476DA6");
            m_ConnectionPointContainer.FindConnectionPoint(ref guid, out pCP);
            m_ConnectionPoint = pCP;
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }

        public void add_onSubmit(IOmFormEvents_onSubmitEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                IOmFormEvents_SinkHelper pSink = new IOmFormEvents_SinkHelper();
                int cookie = 0;
                // Each add makes a separate subscription; the returned cookie is kept on the
                // helper because Unadvise needs it.
                m_ConnectionPoint.Advise(pSink, out cookie);
                pSink.m_dwCookie = cookie;
                pSink.m_onSubmitDelegate = handler;
                m_aEventSinkHelpers.Add(pSink);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }

        public void remove_onSubmit(IOmFormEvents_onSubmitEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_aEventSinkHelpers == null)) {
                    return;
                }
                // count is taken before RemoveAt, so it includes the helper being removed. Only
                // the first helper whose delegate equals the handler is removed; with no match
                // nothing changes.
                int count = m_aEventSinkHelpers.Count;
                int i = 0;
                if ((0 < m_aEventSinkHelpers.Count)) {
                    do {
                        IOmFormEvents_SinkHelper helper = ((IOmFormEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        if (((helper.m_onSubmitDelegate != null) 
                                    && helper.m_onSubmitDelegate.Equals(handler))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // Example: with two helpers count is 2, so one stays advised; with
                            // one, count is 1, the connection point is released and both fields
                            // are cleared for the next Init.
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

        public IOmFormEvents_EventProvider(object connectionPointContainer) {
            m_ConnectionPointContainer = ((UCOMIConnectionPointContainer)(connectionPointContainer));
        }
        
        /// <summary>
        /// Runs Finalize directly, then suppresses finalization so the collector does not run it
        /// again.
        /// </summary>
        public void Dispose() {
            Finalize();
            GC.SuppressFinalize(this);
        }
    }
}
