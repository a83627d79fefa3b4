/*
 * Connects COM connection-point events to .NET delegates. One provider exists per event interface,
 * and it is built around the object passed to its constructor, which is cast to a connection point
 * container. The first add looks up the connection point. Each add then creates a sink helper,
 * calls Advise on it, and records the returned cookie and the handler. Each remove finds the first
 * helper whose delegate equals the handler, calls Unadvise with its cookie, and releases the
 * connection point once no helpers remain. Every add and remove holds a lock on the provider
 * instance.
 */
namespace CALADAPTERLib
{
    using System;
    using System.Collections;
    using System.Runtime.InteropServices;
    using System.Threading;

    internal sealed partial class IPhoneCalendarNotify2_EventProvider : IPhoneCalendarNotify2_Event, IDisposable
    {
        /// <summary>
        /// Set only by the constructor and read only by Init. It is never cleared, so Init can run
        /// again after a full teardown.
        /// </summary>
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Holds one sink helper per add call, in the order they were added. It is null before the
        /// first add and again after the last helper is removed, and remove treats null as empty.
        /// </summary>
        private ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// Null means not connected. Add checks it to decide whether Init must run first.
        /// </summary>
        private UCOMIConnectionPoint m_ConnectionPoint;
        /// <summary>
        /// Looks up the connection point for the interface identified by the 16-byte GUID below and
        /// starts a fresh, empty helper list. Any previous list is replaced, so the add methods
        /// call this only while the connection point is null.
        /// </summary>
        private void Init()
        {
            UCOMIConnectionPoint tmp;
            Guid riid = new Guid(new byte[] { 0xac, 0x92, 4, 0xc1, 190, 0xd3, 0x97, 0x4c, 0xa4, 0x1f, 0x5e, 0x89, 2, 0x76, 0xee, 0xc6 });
            m_ConnectionPointContainer.FindConnectionPoint(ref riid, out tmp);
            this.m_ConnectionPoint = tmp;
            this.m_aEventSinkHelpers = new ArrayList();
        }

        public void add_CalendarAlarm(IPhoneCalendarNotify2_CalendarAlarmEventHandler handler)
        {
            // Locking on the provider itself means Init, the helper list and the connection point
            // field are never changed by two add or remove calls at once.
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                IPhoneCalendarNotify2_SinkHelper helper = new IPhoneCalendarNotify2_SinkHelper();
                int pdwCookie = 0;
                // Advise runs before the helper is stored. If it throws, the list is unchanged,
                // although Init may already have connected. The returned cookie is the only handle
                // remove has for calling Unadvise on this helper.
                this.m_ConnectionPoint.Advise(helper, out pdwCookie);
                helper.m_dwCookie = pdwCookie;
                helper.m_CalendarAlarmDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_CalendarAlarm(IPhoneCalendarNotify2_CalendarAlarmEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                // A null list counts as zero, so a remove before any add, or after teardown, does
                // nothing.
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        IPhoneCalendarNotify2_SinkHelper helper = (IPhoneCalendarNotify2_SinkHelper)this.m_aEventSinkHelpers[index];
                        // Only the first matching helper is removed per call, so a handler added
                        // twice needs two removes. With helpers [A, B, A], removing A matches
                        // index 0; count was 3, so the connection stays and the list becomes [B,
                        // A]. A handler that matches nothing leaves everything unchanged.
                        if ((helper.m_CalendarAlarmDelegate != null) && helper.m_CalendarAlarmDelegate.Equals(handler))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            // The helper leaves the list before Unadvise runs, so if Unadvise
                            // throws, the helper is no longer tracked.
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // count was read before RemoveAt, so count <= 1 means the list is
                            // now empty. The connection point is then released and both fields
                            // cleared, and the next add runs Init again.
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
            finally
            {
                Monitor.Exit(this);
            }
        }

        public IPhoneCalendarNotify2_EventProvider(object container)
        {
            // The cast throws if the object does not implement the container interface. No
            // connection is made until the first add.
            this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer)container;
        }

        public void Dispose()
        {
            Finalize();
            // Calling SuppressFinalize after the explicit Finalize call keeps the garbage
            // collector from running the finalizer again for this object.
            GC.SuppressFinalize(this);
        }
    }

    internal sealed partial class IPhoneCalendarNotify_EventProvider : IPhoneCalendarNotify_Event, IDisposable
    {
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Shared by both events. Helpers from add_PhoneAttached and add_PhoneRemoved sit in this
        /// one list, and each helper has only its own event's delegate set.
        /// </summary>
        private ArrayList m_aEventSinkHelpers;
        private UCOMIConnectionPoint m_ConnectionPoint;
        private void Init()
        {
            UCOMIConnectionPoint tmp;
            Guid riid = new Guid(new byte[] { 0xaf, 0x27, 0x44, 0x84, 0x42, 70, 0xd1, 0x11, 0xb1, 0xfb, 0, 0x60, 0x97, 0x83, 0x84, 0x10 });
            m_ConnectionPointContainer.FindConnectionPoint(ref riid, out tmp);
            this.m_ConnectionPoint = tmp;
            this.m_aEventSinkHelpers = new ArrayList();
        }

        public void add_PhoneAttached(IPhoneCalendarNotify_PhoneAttachedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    // The PhoneAttached and PhoneRemoved adds share this single connection point.
                    // Whichever add runs first performs the lookup.
                    this.Init();
                }
                IPhoneCalendarNotify_SinkHelper helper = new IPhoneCalendarNotify_SinkHelper();
                int pdwCookie = 0;
                this.m_ConnectionPoint.Advise(helper, out pdwCookie);
                helper.m_dwCookie = pdwCookie;
                helper.m_PhoneAttachedDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_PhoneAttached(IPhoneCalendarNotify_PhoneAttachedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        IPhoneCalendarNotify_SinkHelper helper = (IPhoneCalendarNotify_SinkHelper)this.m_aEventSinkHelpers[index];
                        // The null check passes over helpers registered by add_PhoneRemoved, since
                        // their PhoneAttached delegate is never assigned.
                        if ((helper.m_PhoneAttachedDelegate != null) && helper.m_PhoneAttachedDelegate.Equals(handler))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // Count includes helpers of both events. The connection point is
                            // released only when this was the last helper of either kind. Removing
                            // the only PhoneAttached handler while PhoneRemoved handlers remain
                            // keeps the connection open.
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
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void add_PhoneRemoved(IPhoneCalendarNotify_PhoneRemovedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                IPhoneCalendarNotify_SinkHelper helper = new IPhoneCalendarNotify_SinkHelper();
                int pdwCookie = 0;
                this.m_ConnectionPoint.Advise(helper, out pdwCookie);
                helper.m_dwCookie = pdwCookie;
                // Only the PhoneRemoved delegate is set on this helper. That lets
                // remove_PhoneAttached skip it even though both kinds share the list.
                helper.m_PhoneRemovedDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_PhoneRemoved(IPhoneCalendarNotify_PhoneRemovedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        IPhoneCalendarNotify_SinkHelper helper = (IPhoneCalendarNotify_SinkHelper)this.m_aEventSinkHelpers[index];
                        // This mirrors the PhoneAttached scan: helpers added for PhoneAttached
                        // have no PhoneRemoved delegate and are skipped.
                        if ((helper.m_PhoneRemovedDelegate != null) && helper.m_PhoneRemovedDelegate.Equals(handler))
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
            finally
            {
                Monitor.Exit(this);
            }
        }

        public IPhoneCalendarNotify_EventProvider(object container)
        {
            // Only the container is stored here; Init and the connection point wait until the
            // first add of either event.
            this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer)container;
        }

        public void Dispose()
        {
            Finalize();
            GC.SuppressFinalize(this);
        }
    }
}
