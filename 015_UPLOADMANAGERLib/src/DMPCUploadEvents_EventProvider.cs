/*
 * Lets .NET code subscribe to a COM object's progress and status events through that object's
 * connection point. The constructor keeps the object as a connection-point container, and the
 * first add call runs Init, which finds the connection point and creates the list of sink helpers.
 * Each add creates its own sink helper, advises it on the connection point, and records the
 * returned cookie and the handler. Remove unadvises the first helper holding an equal handler, and
 * if that helper was the only entry it releases the connection point, so the next add starts over
 * through Init. Every add and remove call locks on this instance.
 */
namespace UPLOADMANAGERLib {
    using Microsoft.Win32;

    using System;
    using System.Collections;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    ///DMPCUploadEvents_EventProvider
    ///</summary>
    internal sealed partial class DMPCUploadEvents_EventProvider : DMPCUploadEvents_Event, IDisposable {
        
        /// <summary>
        ///m_ConnectionPointContainer
        ///</summary>
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;

        /// <summary>
        ///m_aEventSinkHelpers
        ///</summary>
        private ArrayList m_aEventSinkHelpers;

        /// <summary>
        ///m_ConnectionPoint
        ///</summary>
        private UCOMIConnectionPoint m_ConnectionPoint;

        /// <summary>
        ///Init
        ///</summary>
        private void Init() {
            UCOMIConnectionPoint tmpConnectionPoint = null;
            // The 16 bytes form the interface ID that FindConnectionPoint looks up on the
            // container.
            Guid tmpIID = new System.Guid(new byte[] {
                            18,
                            173,
                            130,
                            142,
                            163,
                            209,
                            210,
                            17,
                            147,
                            116,
                            0,
                            192,
                            79,
                            114,
                            218,
                            247});
            // The connection point is only assigned from the out value, so m_ConnectionPoint stays
            // null until this call has returned.
            m_ConnectionPointContainer.FindConnectionPoint(ref tmpIID, out tmpConnectionPoint);
            m_ConnectionPoint = tmpConnectionPoint;
            // The list starts empty here and again after every full teardown in a remove method.
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }

        /// <summary>
        ///add_onProgressChange
        ///</summary>
        public void add_onProgressChange(DMPCUploadEvents_onProgressChangeEventHandler handler) {
            // The lock keeps concurrent add and remove calls from each running Init or changing
            // the helper list at the same time.
            System.Threading.Monitor.Enter(this);
            try {
                // Null means Init has never run, or that the last sink was removed and the
                // connection point was released.
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                // Each handler gets its own sink helper and its own Advise, so adding the same
                // handler twice gives two separate subscriptions.
                DMPCUploadEvents_SinkHelper tmpSinkHelper = new DMPCUploadEvents_SinkHelper();
                int tmpCookie = 0;
                m_ConnectionPoint.Advise(tmpSinkHelper, out tmpCookie);
                // The cookie is kept so that remove can pass it to Unadvise for this exact
                // subscription.
                tmpSinkHelper.m_dwCookie = tmpCookie;
                tmpSinkHelper.m_onProgressChangeDelegate = handler;
                m_aEventSinkHelpers.Add(tmpSinkHelper);
            } finally {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        ///remove_onProgressChange
        ///</summary>
        public void remove_onProgressChange(DMPCUploadEvents_onProgressChangeEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                // A null list, before any add or after teardown, gives a count of 0, so the loop
                // is skipped and nothing happens.
                int count = ((m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count);
                for (int i = 0; (i < count); i = (i + 1)) {
                    DMPCUploadEvents_SinkHelper tmpSinkHelper = ((DMPCUploadEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                    // Helpers made by the other event's add method leave this delegate null and
                    // are skipped.
                    if (((tmpSinkHelper.m_onProgressChangeDelegate != null) 
                                && tmpSinkHelper.m_onProgressChangeDelegate.Equals(handler))) {
                        m_aEventSinkHelpers.RemoveAt(i);
                        // The loop breaks right after RemoveAt, so the shifted indexes and the
                        // stale count are never used.
                        m_ConnectionPoint.Unadvise(tmpSinkHelper.m_dwCookie);
                        // With more than one entry, other subscriptions remain and the connection
                        // point has to stay in use.
                        if ((count > 1)) {
                            break;
                        }
                        // The removed helper was the only entry, so the connection point is
                        // released and both fields are cleared, and the next add has to run Init
                        // again.
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                        break;
                    }
                }
            } finally {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        ///add_onStatusChange
        ///</summary>
        public void add_onStatusChange(DMPCUploadEvents_onStatusChangeEventHandler handler) {
            // Same steps as add_onProgressChange, except the handler is stored as the status
            // delegate.
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                DMPCUploadEvents_SinkHelper tmpSinkHelper = new DMPCUploadEvents_SinkHelper();
                int tmpCookie = 0;
                m_ConnectionPoint.Advise(tmpSinkHelper, out tmpCookie);
                tmpSinkHelper.m_dwCookie = tmpCookie;
                tmpSinkHelper.m_onStatusChangeDelegate = handler;
                m_aEventSinkHelpers.Add(tmpSinkHelper);
            } finally {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        ///remove_onStatusChange
        ///</summary>
        public void remove_onStatusChange(DMPCUploadEvents_onStatusChangeEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                // Same search and teardown rules as remove_onProgressChange, matching on the
                // status delegate.
                int count = ((m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count);
                for (int i = 0; (i < count); i = (i + 1)) {
                    DMPCUploadEvents_SinkHelper tmpSinkHelper = ((DMPCUploadEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                    if (((tmpSinkHelper.m_onStatusChangeDelegate != null) 
                                && tmpSinkHelper.m_onStatusChangeDelegate.Equals(handler))) {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(tmpSinkHelper.m_dwCookie);
                        if ((count > 1)) {
                            break;
                        }
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                        break;
                    }
                }
            } finally {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        ///DMPCUploadEvents_EventProvider
        ///</summary>
        public DMPCUploadEvents_EventProvider(object container) {
            // The cast throws if container does not implement UCOMIConnectionPointContainer, and
            // nothing is looked up until the first add call.
            m_ConnectionPointContainer = ((System.Runtime.InteropServices.UCOMIConnectionPointContainer)(container));
        }
        
        /// <summary>
        /// Runs this class's Finalize directly, then suppresses finalization so the garbage
        /// collector does not run it a second time.
        /// </summary>
        public void Dispose() {
            this.Finalize();
            System.GC.SuppressFinalize(this);
        }
    }
}
