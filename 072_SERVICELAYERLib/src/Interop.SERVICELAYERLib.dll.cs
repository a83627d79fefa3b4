/*
 * Two event providers bridge COM connection points to .NET handlers, each wrapping a connection
 * point container passed to its constructor. On the first handler added, a provider finds one
 * connection point by a fixed interface ID. Every added handler gets its own sink helper, which is
 * advised on that connection point, and the helper is kept with its cookie and delegate in a list.
 * Removing a handler finds the first helper whose delegate equals it and unadvises it by cookie.
 * If that was the last helper, the connection point is released, so the next add starts over, and
 * all add and remove calls lock on the provider instance.
 */
using System;
using System.Collections;
using System.Reflection;
using System.Runtime.InteropServices;
using System.Threading;
namespace SERVICELAYERLib
{
    #region ISLDeviceListNotify_EventProvider
    /// <summary>   
    /// This class helps providing ISLDeviceListNotify_Event connection point functionality.   
    /// </summary>   
    sealed partial class ISLDeviceListNotify_EventProvider : ISLDeviceListNotify_Event, IDisposable
    {
        /// <summary>
        /// Set once by the constructor and used only by Init to look up the connection point.
        /// </summary>
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Sink helpers currently advised, one per added handler; null until the first add, and
        /// null again after the last remove.
        /// </summary>
        private ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// Null means not connected; the add methods test it to decide whether Init must run.
        /// </summary>
        private UCOMIConnectionPoint m_ConnectionPoint;

        private void Init()
        {
            UCOMIConnectionPoint tmpConnectionPoint = null;
            // Interface ID of the event source interface; the container is asked for the
            // connection point that matches it.
            Guid tmpIID = new Guid(new byte[] { 0x20, 0xdd, 0x17, 0x5d, 0x29, 0x5f, 0x1b, 0x47, 0x9f, 0x58, 0xc7, 0xe7, 0x38, 0xc3, 0x12,
     0x3e });
            m_ConnectionPointContainer.FindConnectionPoint(ref tmpIID, out tmpConnectionPoint);
            m_ConnectionPoint = tmpConnectionPoint;
            // The list is created together with the connection point, so the two are null or
            // non-null together.
            m_aEventSinkHelpers = new ArrayList();
        }

        /// <summary>
        /// Add a event handler on ISLDeviceListNotify_Event_DeviceListChangedEventEvent event.
        /// </summary>
        public void add_DeviceListChanged(ISLDeviceListNotify_DeviceListChangedEventHandler NewHandler)
        {
            // Locking serializes adds and removes, since both read and replace the connection
            // point and the list.
            Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                    this.Init();
                ISLDeviceListNotify_SinkHelper tmpSinkHelper = new ISLDeviceListNotify_SinkHelper();
                int tmpdwCookie = 0;
                // Advise connects the new sink and returns the cookie that Unadvise needs later;
                // if it throws, the helper is never added to the list.
                m_ConnectionPoint.Advise(tmpSinkHelper, out tmpdwCookie);
                tmpSinkHelper.m_dwCookie = tmpdwCookie;
                // Each call makes a new helper, so adding the same handler twice advises two
                // separate sinks.
                tmpSinkHelper.m_DeviceListChangedDelegate = NewHandler;
                m_aEventSinkHelpers.Add(tmpSinkHelper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Remove a event handler on ISLDeviceListNotify_Event_DeviceListChangedEventEvent event.
        /// </summary>
        public void remove_DeviceListChanged(ISLDeviceListNotify_DeviceListChangedEventHandler RemoveHandler)
        {
            Monitor.Enter(this);
            try
            {
                // Count is taken before removal, so a value of 1 below means the list is now
                // empty; with no prior add the list is null and the loop is skipped.
                int Count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < Count; i++)
                {
                    ISLDeviceListNotify_SinkHelper tmpSinkHelper = (ISLDeviceListNotify_SinkHelper)m_aEventSinkHelpers[i];
                    // Delegate equality compares target and method, so a newly built delegate for
                    // the same method and object also matches; only the first match is removed, so
                    // a handler added twice needs two removes.
                    if (tmpSinkHelper.m_DeviceListChangedDelegate != null && tmpSinkHelper.m_DeviceListChangedDelegate.Equals(RemoveHandler))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(tmpSinkHelper.m_dwCookie);
                        // Example: with one handler added, Count is 1, so after unadvising it the
                        // connection point is released and both fields are reset to null; the next
                        // add then calls Init again.
                        if (Count == 1)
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
                Monitor.Exit(this);
            }
        }

        public void Dispose()
        {
            // Finalize is invoked through reflection, which dispatches to this type's override if
            // one exists; SuppressFinalize then keeps the collector from finalizing the object
            // again.
            typeof(object).GetMethod("Finalize", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(this, null);
            GC.SuppressFinalize(this);
        }

        /// <summary>
        /// The cast queries the passed object for the container interface and throws if it lacks
        /// it; no connection is made until a handler is added.
        /// </summary>
        public ISLDeviceListNotify_EventProvider(object ConnectionPointContainer)
        {
            m_ConnectionPointContainer = (UCOMIConnectionPointContainer)ConnectionPointContainer;
        }
    }
    #endregion
    #region ISLMediaControlNotify_EventProvider
    /// <summary>   
    /// This class helps providing ISLMediaControlNotify_Event connection point functionality.   
    /// </summary>   
    sealed partial class ISLMediaControlNotify_EventProvider : ISLMediaControlNotify_Event, IDisposable
    {
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        private ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// MediumAdded and MediumRemoved handlers share this single connection point and this
        /// single list.
        /// </summary>
        private UCOMIConnectionPoint m_ConnectionPoint;

        private void Init()
        {
            UCOMIConnectionPoint tmpConnectionPoint = null;
            Guid tmpIID = new Guid(new byte[] { 0xda, 0x69, 0xdd, 0x49, 0x2a, 0x7, 0x8a, 0x42, 0x8e, 0x7e, 0x1, 0x37, 0xd0, 0x81, 0x5d,
     0x21 });
            m_ConnectionPointContainer.FindConnectionPoint(ref tmpIID, out tmpConnectionPoint);
            m_ConnectionPoint = tmpConnectionPoint;
            m_aEventSinkHelpers = new ArrayList();
        }

        /// <summary>
        /// Add a event handler on ISLMediaControlNotify_Event_MediumAddedEventEvent event.
        /// </summary>
        public void add_MediumAdded(ISLMediaControlNotify_MediumAddedEventHandler NewHandler)
        {
            Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                    this.Init();
                // The helper holds only the one delegate set below, and its other delegate stays
                // unset, so the null check in remove_MediumRemoved skips helpers made here.
                ISLMediaControlNotify_SinkHelper tmpSinkHelper = new ISLMediaControlNotify_SinkHelper();
                int tmpdwCookie = 0;
                m_ConnectionPoint.Advise(tmpSinkHelper, out tmpdwCookie);
                tmpSinkHelper.m_dwCookie = tmpdwCookie;
                tmpSinkHelper.m_MediumAddedDelegate = NewHandler;
                m_aEventSinkHelpers.Add(tmpSinkHelper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Remove a event handler on ISLMediaControlNotify_Event_MediumAddedEventEvent event.
        /// </summary>
        public void remove_MediumAdded(ISLMediaControlNotify_MediumAddedEventHandler RemoveHandler)
        {
            Monitor.Enter(this);
            try
            {
                int Count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < Count; i++)
                {
                    ISLMediaControlNotify_SinkHelper tmpSinkHelper = (ISLMediaControlNotify_SinkHelper)m_aEventSinkHelpers[i];
                    // Only helpers created by add_MediumAdded carry this delegate; the first one
                    // equal to RemoveHandler is removed.
                    if (tmpSinkHelper.m_MediumAddedDelegate != null && tmpSinkHelper.m_MediumAddedDelegate.Equals(RemoveHandler))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(tmpSinkHelper.m_dwCookie);
                        // Count covers helpers of both events, so the shared connection point is
                        // released only when the removed helper was the last of either kind.
                        if (Count == 1)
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
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Add a event handler on ISLMediaControlNotify_Event_MediumRemovedEventEvent event.
        /// </summary>
        public void add_MediumRemoved(ISLMediaControlNotify_MediumRemovedEventHandler NewHandler)
        {
            Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                    this.Init();
                // Gets its own sink and cookie on the shared connection point, just like a
                // MediumAdded handler.
                ISLMediaControlNotify_SinkHelper tmpSinkHelper = new ISLMediaControlNotify_SinkHelper();
                int tmpdwCookie = 0;
                m_ConnectionPoint.Advise(tmpSinkHelper, out tmpdwCookie);
                tmpSinkHelper.m_dwCookie = tmpdwCookie;
                tmpSinkHelper.m_MediumRemovedDelegate = NewHandler;
                m_aEventSinkHelpers.Add(tmpSinkHelper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Remove a event handler on ISLMediaControlNotify_Event_MediumRemovedEventEvent event.
        /// </summary>
        public void remove_MediumRemoved(ISLMediaControlNotify_MediumRemovedEventHandler RemoveHandler)
        {
            Monitor.Enter(this);
            try
            {
                int Count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < Count; i++)
                {
                    ISLMediaControlNotify_SinkHelper tmpSinkHelper = (ISLMediaControlNotify_SinkHelper)m_aEventSinkHelpers[i];
                    // Helpers created by add_MediumAdded have a null delegate here and are passed
                    // over.
                    if (tmpSinkHelper.m_MediumRemovedDelegate != null && tmpSinkHelper.m_MediumRemovedDelegate.Equals(RemoveHandler))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(tmpSinkHelper.m_dwCookie);
                        // Example: one MediumAdded and one MediumRemoved handler give Count 2, so
                        // removing either leaves the connection point open for the other.
                        if (Count == 1)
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
                Monitor.Exit(this);
            }
        }

        public void Dispose()
        {
            // Same pattern as the other provider: Finalize is invoked through reflection, then
            // later finalization is suppressed.
            typeof(object).GetMethod("Finalize", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(this, null);
            GC.SuppressFinalize(this);
        }

        /// <summary>
        /// The cast only stores the container; Init uses it on the first add.
        /// </summary>
        public ISLMediaControlNotify_EventProvider(object ConnectionPointContainer)
        {
            m_ConnectionPointContainer = (UCOMIConnectionPointContainer)ConnectionPointContainer;
        }
    }
    #endregion
}
