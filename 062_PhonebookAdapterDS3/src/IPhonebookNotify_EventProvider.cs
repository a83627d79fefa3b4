/*
 * Bridges .NET event subscription to a COM connection point. The constructor stores the object
 * passed in as a connection point container, and the first subscription to any of the three
 * contact events looks up one connection point by a fixed interface GUID. Each add call creates a
 * new sink helper, advises it, keeps the returned cookie and the handler on the helper, and
 * appends it to a shared list. Each remove call finds the first helper holding an equal handler
 * for the same event and unadvises its cookie; removing the last helper releases the connection
 * point and drops the list, so the next add starts over through Init. All adds and removes lock
 * the provider instance.
 */
namespace PhonebookAdapterDS3
{
    using System;
    using System.Collections;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    internal sealed partial class IPhonebookNotify_EventProvider : IPhonebookNotify_Event, IDisposable
    {

        /// <summary>
        /// Set once by the constructor and queried by Init; it is not cleared when the connection
        /// point is released.
        /// </summary>
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;

        /// <summary>
        /// Holds one sink helper per add call, each with a single handler and its advise cookie;
        /// null until Init runs and again after the last helper is removed.
        /// </summary>
        private ArrayList m_aEventSinkHelpers;

        /// <summary>
        /// Null means not yet connected or released after the last removal; the add methods test
        /// this to decide whether to call Init.
        /// </summary>
        private UCOMIConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// Callers hold the lock and call this only when the connection point is null, so it both
        /// connects the first time and rebuilds state after a full release.
        /// </summary>
        private void Init()
        {
            UCOMIConnectionPoint connectionPoint = null;
            Guid guid = new Guid(new byte[]
            {
        224,
        173,
        245,
        95,
        51,
        200,
        211,
        17,
        170,
        143,
        0,
        4,
        172,
        150,
        155,
        49
            });
            // A failing HRESULT here surfaces as an exception before the fields below are
            // assigned, leaving m_ConnectionPoint null so a later add retries Init.
            this.m_ConnectionPointContainer.FindConnectionPoint(ref guid, out connectionPoint);
            this.m_ConnectionPoint = connectionPoint;
            this.m_aEventSinkHelpers = new ArrayList();
        }

        public void add_ContactModified(IPhonebookNotify_ContactModifiedEventHandler handler)
        {
            lock (this)
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                // Every subscription gets its own helper and its own Advise, so the same handler
                // added twice is advised twice and needs two removes.
                IPhonebookNotify_SinkHelper helper = new IPhonebookNotify_SinkHelper();
                int cookie;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                // The cookie is kept on the helper so a later remove can pass it to Unadvise.
                helper.m_dwCookie = cookie;
                helper.m_ContactModifiedDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
        }

        public void remove_ContactModified(IPhonebookNotify_ContactModifiedEventHandler handler)
        {
            lock (this)
            {
                // A null list, as before any add or after the last removal, gives a count of zero
                // and the method does nothing.
                int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        IPhonebookNotify_SinkHelper helper =
                            (IPhonebookNotify_SinkHelper)this.m_aEventSinkHelpers[index];
                        // Delegate equality decides the match, and only the first matching helper
                        // is removed per call.
                        if (helper.m_ContactModifiedDelegate != null &&
                            helper.m_ContactModifiedDelegate.Equals(handler))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // count was read before RemoveAt, so count <= 1 means the list just
                            // became empty; with one subscriber, count is 1 and this removal
                            // releases the COM connection point and nulls both fields.
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            // Stopping right after RemoveAt keeps the loop from reading past the
                            // shortened list.
                            break;
                        }
                        index++;
                    }
                    while (index < count);
                }
            }
        }

        /// <summary>
        /// Same pattern as add_ContactModified, storing the handler in the helper's ContactDeleted
        /// slot.
        /// </summary>
        public void add_ContactDeleted(IPhonebookNotify_ContactDeletedEventHandler handler)
        {
            lock (this)
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                IPhonebookNotify_SinkHelper helper = new IPhonebookNotify_SinkHelper();
                int cookie;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_ContactDeletedDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Same matching and release rules as remove_ContactModified, applied to the ContactDeleted
        /// slot.
        /// </summary>
        public void remove_ContactDeleted(IPhonebookNotify_ContactDeletedEventHandler handler)
        {
            lock (this)
            {
                int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        IPhonebookNotify_SinkHelper helper =
                            (IPhonebookNotify_SinkHelper)this.m_aEventSinkHelpers[index];
                        if (helper.m_ContactDeletedDelegate != null &&
                            helper.m_ContactDeletedDelegate.Equals(handler))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                        index++;
                    }
                    while (index < count);
                }
            }
        }

        /// <summary>
        /// Same pattern as add_ContactModified, storing the handler in the helper's ContactAdded
        /// slot.
        /// </summary>
        public void add_ContactAdded(IPhonebookNotify_ContactAddedEventHandler handler)
        {
            lock (this)
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                IPhonebookNotify_SinkHelper helper = new IPhonebookNotify_SinkHelper();
                int cookie;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_ContactAddedDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Same matching and release rules as remove_ContactModified, applied to the ContactAdded
        /// slot.
        /// </summary>
        public void remove_ContactAdded(IPhonebookNotify_ContactAddedEventHandler handler)
        {
            lock (this)
            {
                int count = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        IPhonebookNotify_SinkHelper helper =
                            (IPhonebookNotify_SinkHelper)this.m_aEventSinkHelpers[index];
                        if (helper.m_ContactAddedDelegate != null &&
                            helper.m_ContactAddedDelegate.Equals(handler))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                        index++;
                    }
                    while (index < count);
                }
            }
        }

        /// <summary>
        /// The cast throws InvalidCastException if the argument is not a connection point
        /// container; no connection is made until the first add.
        /// </summary>
        public IPhonebookNotify_EventProvider(object container)
        {
            this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer)container;
        }

        /// <summary>
        /// Calls ReleaseConnections, then tells the garbage collector not to run a finalizer for
        /// this instance.
        /// </summary>
        public void Dispose()
        {
            this.ReleaseConnections();
            GC.SuppressFinalize(this);
        }
    }
}
