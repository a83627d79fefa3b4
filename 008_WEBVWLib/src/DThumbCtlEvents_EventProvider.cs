/*
 * Connects .NET handlers for the thumbnail-ready event to a COM connection point. The constructor
 * stores the source object as a connection-point container. The first add runs Init, which looks
 * up the connection point and creates the sink list. Each added handler gets its own sink helper,
 * which is advised separately and kept with its cookie. Each remove unadvises one matching sink,
 * and removing the last one releases the connection point, so the next add runs Init again. Both
 * accessors lock the provider instance, so add and remove calls never interleave on the shared
 * fields.
 */
namespace WEBVWLib {
    using System;
    using System.Runtime.InteropServices;
    using System.Collections;
    using System.Reflection;
    
    
    /// <summary>
    ///EventProvider for event DThumbCtlEvents.
    ///</summary>
    internal sealed partial class DThumbCtlEvents_EventProvider : DThumbCtlEvents_Event, IDisposable {
        
        /// <summary>
        /// Set by the constructor and queried by each run of Init.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
        
        /// <summary>
        /// Holds one sink helper per added handler, in add order. It is null before the first add
        /// and after the last removal.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        
        /// <summary>
        /// Null means not connected, which makes add call Init first.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;
        
        private void Init() {
            System.Runtime.InteropServices.UCOMIConnectionPoint tmpConnectionPoint = null;
            // Identifier of the event interface whose connection point is requested.
            System.Guid tmpEventGuid = new System.Guid(new byte[] {
                        176,
                        244,
                        214,
                        88,
                        29,
                        24,
                        209,
                        17,
                        158,
                        136,
                        0,
                        192,
                        79,
                        220,
                        171,
                        146});
            m_ConnectionPointContainer.FindConnectionPoint(ref tmpEventGuid, out tmpConnectionPoint);
            m_ConnectionPoint = tmpConnectionPoint;
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        /// <summary>
        ///Adds a new event handler for OnThumbnailReady.
        ///</summary>
        public void add_OnThumbnailReady(DThumbCtlEvents_OnThumbnailReadyEventHandler h) {
            lock(this) {
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                DThumbCtlEvents_SinkHelper tmpSink = new DThumbCtlEvents_SinkHelper();
                int tmpCookie = 0;
                // Advise hands the sink to the source and returns a cookie for this one
                // subscription. The delegate is set only afterwards; the sink's null check covers
                // any call arriving in between.
                m_ConnectionPoint.Advise(tmpSink, out tmpCookie);
                tmpSink.m_dwCookie = tmpCookie;
                tmpSink.m_OnThumbnailReadyDelegate = h;
                m_aEventSinkHelpers.Add(tmpSink);
            }
        }
        
        /// <summary>
        ///Removes an existing event handler for OnThumbnailReady.
        ///</summary>
        public void remove_OnThumbnailReady(DThumbCtlEvents_OnThumbnailReadyEventHandler h) {
            lock(this) {
                int intIdx = 0;
                // The count is read once; a null list gives zero, so nothing happens.
                int intCnt = ((m_aEventSinkHelpers != null) ? m_aEventSinkHelpers.Count : 0);
                if ((intCnt > 0)) {
                    do {
                        DThumbCtlEvents_SinkHelper tmpSink;
                        tmpSink = ((DThumbCtlEvents_SinkHelper)(m_aEventSinkHelpers[intIdx]));
                        // Handlers are matched with Delegate.Equals, and only the first matching
                        // sink is removed. If a handler was added twice, it takes two removes to
                        // take both sinks off, and an unmatched handler is ignored.
                        if (((tmpSink.m_OnThumbnailReadyDelegate != null) 
                                    && tmpSink.m_OnThumbnailReadyDelegate.Equals(h))) {
                            m_aEventSinkHelpers.RemoveAt(intIdx);
                            m_ConnectionPoint.Unadvise(tmpSink.m_dwCookie);
                            // intCnt is the count before removal, so 1 means the list is now
                            // empty. Example: add A, then remove A; intCnt is 1, the connection
                            // point is released and nulled, and a later add runs Init again.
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
        public DThumbCtlEvents_EventProvider(object container) {
            m_ConnectionPointContainer = ((System.Runtime.InteropServices.UCOMIConnectionPointContainer)(container));
        }
        
        public void Dispose() {
            // Invokes the non-public Finalize method found by reflection, then suppresses
            // finalization so the GC does not run it again.
            typeof(DThumbCtlEvents_EventProvider).GetMethod("Finalize", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(this, null);
            System.GC.SuppressFinalize(this);
        }
    }
}
