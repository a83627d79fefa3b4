/*
 * Bridges a COM connection point to .NET delegates for three events: OnSelect, OnClick and RClick.
 * Each add method attaches one new sink helper per handler through Advise and keeps the returned
 * cookie. Each remove method finds the helper, detaches it with Unadvise and drops the connection
 * point once no helpers remain. The connection point is looked up lazily on the first add and
 * looked up again after a full teardown. Every add, remove and Dispose runs under a lock on this
 * instance, so they never interleave on the shared fields.
 */
namespace WEBSHELLLib
{
    using System;
    using System.Collections;
    using System.Runtime.InteropServices;

    internal sealed partial class _Shelsel2Events_EventProvider : _Shelsel2Events_Event, System.IDisposable
    {
        /// <summary>
        /// Source of the connection point; set once by the constructor and never cleared.
        /// </summary>
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// One sink helper per subscribed handler, in subscription order. It is null before the
        /// first add and after the last remove or Dispose.
        /// </summary>
        private ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// Null means no helpers are attached and the next add must run Init first.
        /// </summary>
        private UCOMIConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// Asks the container for the connection point matching the fixed interface GUID and starts
        /// a fresh, empty helper list. Both fields are replaced together, so they stay null or
        /// non-null as a pair.
        /// </summary>
        private void Init()
        {
            UCOMIConnectionPoint pCP = null;
            System.Guid tmpGuid;
            tmpGuid = new System.Guid(new byte[] {113, 64, 70, 43, 194, 168, 209, 17, 130, 208, 0, 160, 201, 116, 158, 239});
            m_ConnectionPointContainer.FindConnectionPoint(ref tmpGuid, out pCP);
            m_ConnectionPoint = pCP;
            m_aEventSinkHelpers = new ArrayList();
        } //Init


        public void add_OnSelect(_Shelsel2Events_OnSelectEventHandler Handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }
                // Each handler gets its own helper and its own Advise, so adding the same delegate
                // twice creates two separate subscriptions.
                _Shelsel2Events_SinkHelper tmpSinkHelper = new _Shelsel2Events_SinkHelper();
                int intCookie;
                m_ConnectionPoint.Advise(tmpSinkHelper, out intCookie);
                // The cookie is kept on the helper because Unadvise needs it later to detach
                // exactly this subscription.
                tmpSinkHelper.m_dwCookie = intCookie;
                tmpSinkHelper.m_OnSelectDelegate = Handler;
                m_aEventSinkHelpers.Add(tmpSinkHelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        } //add_OnSelect


        public void remove_OnSelect(_Shelsel2Events_OnSelectEventHandler Handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // A null list means nothing is subscribed, so the count is 0 and the loop is
                // skipped.
                int intCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                for (int index = 0; index < intCount; index++)
                {
                    _Shelsel2Events_SinkHelper tmpEventSinkHelper = (_Shelsel2Events_SinkHelper) m_aEventSinkHelpers[index];
                    // A helper holds the delegate of only the event it was added for. Helpers
                    // added for other events have null here and are skipped.
                    if (tmpEventSinkHelper.m_OnSelectDelegate != null && tmpEventSinkHelper.m_OnSelectDelegate.Equals(Handler))
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(tmpEventSinkHelper.m_dwCookie);
                        // The count was taken before RemoveAt, so 1 means the list is now empty.
                        // For example, with handlers A then B: removing A sees 2 and keeps the
                        // connection point, then removing B sees 1 and tears it down.
                        if (intCount == 1)
                        {
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        // Only the first match is removed, so a delegate added twice needs two
                        // removes.
                        break;
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        } //remove_OnSelect

        public void add_OnClick(_Shelsel2Events_OnClickEventHandler Handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }
                _Shelsel2Events_SinkHelper tmpSinkHelper = new _Shelsel2Events_SinkHelper();
                int intCookie;
                m_ConnectionPoint.Advise(tmpSinkHelper, out intCookie);
                tmpSinkHelper.m_dwCookie = intCookie;
                tmpSinkHelper.m_OnClickDelegate = Handler;
                m_aEventSinkHelpers.Add(tmpSinkHelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        } //add_OnClick


        public void remove_OnClick(_Shelsel2Events_OnClickEventHandler Handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                int intCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                for (int index = 0; index < intCount; index++)
                {
                    _Shelsel2Events_SinkHelper tmpEventSinkHelper = (_Shelsel2Events_SinkHelper) m_aEventSinkHelpers[index];
                    // Same search as for OnSelect, but it matches only helpers whose OnClick
                    // delegate equals the handler.
                    if (tmpEventSinkHelper.m_OnClickDelegate != null && tmpEventSinkHelper.m_OnClickDelegate.Equals(Handler))
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(tmpEventSinkHelper.m_dwCookie);
                        if (intCount == 1)
                        {
                            // Releases the runtime wrapper on the connection point and nulls both
                            // fields, so a later add calls Init again.
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        } //remove_OnClick

        public void add_RClick(_Shelsel2Events_RClickEventHandler Handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }
                _Shelsel2Events_SinkHelper tmpSinkHelper = new _Shelsel2Events_SinkHelper();
                int intCookie;
                m_ConnectionPoint.Advise(tmpSinkHelper, out intCookie);
                tmpSinkHelper.m_dwCookie = intCookie;
                // Only the RClick slot is filled, so this helper matches only remove_RClick.
                tmpSinkHelper.m_RClickDelegate = Handler;
                m_aEventSinkHelpers.Add(tmpSinkHelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        } //add_RClick


        public void remove_RClick(_Shelsel2Events_RClickEventHandler Handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                int intCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                for (int index = 0; index < intCount; index++)
                {
                    _Shelsel2Events_SinkHelper tmpEventSinkHelper = (_Shelsel2Events_SinkHelper) m_aEventSinkHelpers[index];
                    // The null check skips helpers added for OnSelect or OnClick.
                    if (tmpEventSinkHelper.m_RClickDelegate != null && tmpEventSinkHelper.m_RClickDelegate.Equals(Handler))
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(tmpEventSinkHelper.m_dwCookie);
                        if (intCount == 1)
                        {
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        } //remove_RClick

        public _Shelsel2Events_EventProvider(System.Object container)
        {
            // The cast throws if the object lacks the container interface. No connection is made
            // here; the connection point is found on the first add.
            m_ConnectionPointContainer = (UCOMIConnectionPointContainer) container;
        }

        /// <summary>
        /// Detaches every remaining subscription by its cookie, then releases the connection point.
        /// If nothing is attached, it does nothing, so calling it again is harmless.
        /// </summary>
        public void Dispose()
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint != null)
                {
                    foreach (_Shelsel2Events_SinkHelper tmpEventSinkHelper in m_aEventSinkHelpers)
                    {
                        m_ConnectionPoint.Unadvise(tmpEventSinkHelper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(m_ConnectionPoint);
                    m_ConnectionPoint = null;
                    m_aEventSinkHelpers = null;
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
            // This runs outside the lock, after the fields are cleared.
            System.GC.SuppressFinalize(this);
        }
    }
}
