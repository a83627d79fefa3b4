namespace NUSRMGRLib
{
    /// Provider class for sourcing events to clients
    internal sealed partial class DToolbarEvents_EventProvider : DToolbarEvents_Event, System.IDisposable
    {
        /// Reference to the connection point container
        private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;

        /// Reference to an array of event helpers (each of which manages a connection to one client)
        private System.Collections.ArrayList m_aEventSinkHelpers;

        /// Reference to the connectionpoint (looked up by the IID of the instantiation)
        private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;

        /// Locates the connectionpoint by IID
        private void Init()
        {
            System.Runtime.InteropServices.UCOMIConnectionPoint pConnPoint = null;
            System.Guid guid = new System.Guid(new byte[] { 39, 68, 6, 165, 65, 213, 212, 17, 149, 35, 0, 176, 208, 34, 202, 100 });
            m_ConnectionPointContainer.FindConnectionPoint(ref guid, out pConnPoint);
            m_ConnectionPoint = pConnPoint;
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }

        /// Adds a new client to receive events
        public void add_OnButtonClick(DToolbarEvents_OnButtonClickEventHandler h)
        {
            // Keeps the helper list and the connection point consistent across concurrent add and
            // remove.
            lock (this)
            {
                // Initialize if required
                if (m_ConnectionPoint == null)
                    Init();

                // Create a new helper, which will advise the connectionpoint of our interest
                DToolbarEvents_SinkHelper pHelper;
                pHelper = new DToolbarEvents_SinkHelper();
                int dwCookie;
                // If Advise throws, the helper never reaches the list. The cookie is the only way
                // to Unadvise this sink later.
                m_ConnectionPoint.Advise(pHelper, out dwCookie);
                pHelper.m_dwCookie = dwCookie;
                pHelper.m_OnButtonClickDelegate = h;
                m_aEventSinkHelpers.Add(pHelper);
            }
        }

        /// Removes an existing client from receiving events
        public void remove_OnButtonClick(DToolbarEvents_OnButtonClickEventHandler h)
        {
            lock (this)
            {
                // Nothing to remove if no client was ever added
                if (m_aEventSinkHelpers == null)
                    return;

                // Locate the cookie corresponding to this delegate.
                int nSinks = m_aEventSinkHelpers.Count;
                for (int i = 0; i < nSinks; i++)
                {
                    DToolbarEvents_SinkHelper pHelper = ((DToolbarEvents_SinkHelper)m_aEventSinkHelpers[i]);
                    // Delegate Equals compares target and method, so a new delegate over the same
                    // method still matches.
                    if (pHelper.m_OnButtonClickDelegate != null && pHelper.m_OnButtonClickDelegate.Equals(h))
                    {
                        // Found it. Remove from list, and unadvise the connectionpoint
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(pHelper.m_dwCookie);
                        // nSinks was counted before RemoveAt, so 1 here means the list is now
                        // empty and the connection point can be released.
                        if (nSinks == 1)
                        {
                            // Clean up if this is the last sink.
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            // A null list makes later removals return early, and the next add runs
                            // Init again.
                            m_aEventSinkHelpers = null;
                        }
                        // Only the first matching helper is removed, so a handler added twice
                        // needs two removals; the loop index is also invalid after RemoveAt.
                        break;
                    }
                }
            }
        }

        /// Constructor
        public DToolbarEvents_EventProvider(object container)
        {
            // The cast throws InvalidCastException unless the container implements the connection
            // point container interface.
            m_ConnectionPointContainer = (System.Runtime.InteropServices.UCOMIConnectionPointContainer)container;
        }

        /// Dispose the helper
        public void Dispose()
        {
            Finalize();
            System.GC.SuppressFinalize(this);
        }
    }
}
