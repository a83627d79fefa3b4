/*
 * Routes .NET handlers for the folder icon thumbnail-ready event through a COM connection point.
 * The constructor keeps the source as a connection-point container. The first add calls Init to
 * find the connection point and start an empty sink list. Every added handler gets its own advised
 * sink helper holding its cookie. Remove unadvises the first matching sink, and when the last sink
 * goes, the connection point is released and both fields are nulled, so a later add reconnects
 * through Init. Add and remove lock the provider instance, so they never interleave on the shared
 * fields.
 */
namespace WEBVWLib {
    using System;
    using System.Runtime.InteropServices;
    using System.Collections;
    using System.Reflection;
    
    
    /// <summary>
    ///EventProvider for event DWebViewFolderIconEvents.
    ///</summary>
    internal sealed partial class DWebViewFolderIconEvents_EventProvider : DWebViewFolderIconEvents_Event, IDisposable {
        
        /// <summary>
        /// Stored once by the constructor and asked for the connection point on each run of Init.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
        
        /// <summary>
        /// One sink helper per added handler, in add order. It is null until the first add and
        /// again after the last removal.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        
        /// <summary>
        /// Null signals that add must run Init before advising.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;
        
        private void Init() {
            System.Runtime.InteropServices.UCOMIConnectionPoint tmpConnectionPoint = null;
            // Identifier of the event interface whose connection point is requested.
            System.Guid tmpEventGuid = new System.Guid(new byte[] {
                        185,
                        128,
                        87,
                        213,
                        76,
                        202,
                        51,
                        72,
                        164,
                        139,
                        205,
                        119,
                        154,
                        10,
                        156,
                        62});
            m_ConnectionPointContainer.FindConnectionPoint(ref tmpEventGuid, out tmpConnectionPoint);
            m_ConnectionPoint = tmpConnectionPoint;
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        /// <summary>
        ///Adds a new event handler for OnWebViewFolderIconThumbnailReady.
        ///</summary>
        public void add_OnWebViewFolderIconThumbnailReady(DWebViewFolderIconEvents_OnWebViewFolderIconThumbnailReadyEventHandler h) {
            lock(this) {
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                DWebViewFolderIconEvents_SinkHelper tmpSink = new DWebViewFolderIconEvents_SinkHelper();
                int tmpCookie = 0;
                // The cookie returned by Advise is the only key Unadvise accepts, so it is stored
                // on the sink. The sink's null check covers any event arriving before the delegate
                // is assigned.
                m_ConnectionPoint.Advise(tmpSink, out tmpCookie);
                tmpSink.m_dwCookie = tmpCookie;
                tmpSink.m_OnWebViewFolderIconThumbnailReadyDelegate = h;
                m_aEventSinkHelpers.Add(tmpSink);
            }
        }
        
        /// <summary>
        ///Removes an existing event handler for OnWebViewFolderIconThumbnailReady.
        ///</summary>
        public void remove_OnWebViewFolderIconThumbnailReady(DWebViewFolderIconEvents_OnWebViewFolderIconThumbnailReadyEventHandler h) {
            lock(this) {
                int intIdx = 0;
                // The count is read once before the loop; a null list yields zero and the method
                // returns without effect.
                int intCnt = ((m_aEventSinkHelpers != null) ? m_aEventSinkHelpers.Count : 0);
                if ((intCnt > 0)) {
                    do {
                        DWebViewFolderIconEvents_SinkHelper tmpSink;
                        tmpSink = ((DWebViewFolderIconEvents_SinkHelper)(m_aEventSinkHelpers[intIdx]));
                        // Handlers are compared with Delegate.Equals, and the loop stops at the
                        // first match. A handler added twice needs two removes, and a handler that
                        // was never added changes nothing.
                        if (((tmpSink.m_OnWebViewFolderIconThumbnailReadyDelegate != null) 
                                    && tmpSink.m_OnWebViewFolderIconThumbnailReadyDelegate.Equals(h))) {
                            m_aEventSinkHelpers.RemoveAt(intIdx);
                            m_ConnectionPoint.Unadvise(tmpSink.m_dwCookie);
                            // intCnt holds the count from before RemoveAt, so 1 means no sinks
                            // remain. Example: one add followed by its remove gives intCnt 1,
                            // which releases the connection point, and the next add runs Init
                            // again.
                            if ((intCnt == 1)) {
                                Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                        intIdx = (intIdx + 1);
                    }
                    while ((intIdx < intCnt));
                }
            }
        }
        
        /// <summary>
        /// Only the cast touches the COM object here; the connection point is looked up lazily.
        /// </summary>
        public DWebViewFolderIconEvents_EventProvider(object container) {
            m_ConnectionPointContainer = ((System.Runtime.InteropServices.UCOMIConnectionPointContainer)(container));
        }
        
        public void Dispose() {
            // Calls the non-public Finalize method located by reflection, then suppresses
            // finalization so the GC does not repeat it.
            typeof(DWebViewFolderIconEvents_EventProvider).GetMethod("Finalize", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(this, null);
            System.GC.SuppressFinalize(this);
        }
    }
}
