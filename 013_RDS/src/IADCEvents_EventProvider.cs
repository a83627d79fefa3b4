/*
 * Bridges .NET event subscriptions to a COM connection point: each added handler gets its own sink
 * helper, which is advised on the connection point found in the container passed to the
 * constructor. The connection point and the helper list are created on the first add and released
 * when the last helper is removed, so a later add finds them null and looks them up again. Every
 * add and remove runs under a lock on this instance because they share the connection point and
 * the helper list.
 */
namespace RDS
{
    using System;
    using System.Collections;
    using System.Runtime.InteropServices;
    using System.Threading;

    internal sealed partial class IADCEvents_EventProvider : IADCEvents_Event, IDisposable
    {
        /// <summary>
        /// Each call advises a fresh sink, so adding the same handler twice gives two helpers with
        /// separate cookies, and each needs its own remove.
        /// </summary>
        public void add_onerror(IADCEvents_onerrorEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                IADCEvents_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new IADCEvents_SinkHelper();
                int cookie = 0;
                // Advise fills in the cookie that Unadvise needs later; storing it on the helper
                // lets removal end exactly this subscription.
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_onerrorDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Follows the same path as add_onerror, but the helper carries only the readystatechange
        /// delegate.
        /// </summary>
        public void add_onreadystatechange(IADCEvents_onreadystatechangeEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                IADCEvents_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new IADCEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_onreadystatechangeDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void Dispose()
        {
            this.Finalize();
            GC.SuppressFinalize(this);
        }

        /// <summary>
        /// Looks up the connection point for the events interface named by the GUID and starts an
        /// empty helper list; the add methods call it only when no connection point is held.
        /// </summary>
        private void Init()
        {
            UCOMIConnectionPoint pCP = null;
            Guid iIDEventsGuid = new Guid(new byte[]
            {
                0x20, 0x5B, 0x78, 0x24, 0x5E, 0x13, 0xD1, 0x11,
                0xA2, 0xA7, 0x00, 0xA0, 0xC9, 0x08, 0x27, 0x66
            });
            this.m_ConnectionPointContainer.FindConnectionPoint(ref iIDEventsGuid, out pCP);
            this.m_ConnectionPoint = pCP;
            this.m_aEventSinkHelpers = new ArrayList();
        }

        /// <summary>
        /// Scans the helpers in order and removes only the first whose error delegate equals the
        /// handler. Helpers made for the other event are skipped because their error delegate is
        /// null, and an unknown handler leaves everything unchanged.
        /// </summary>
        public void remove_onerror(IADCEvents_onerrorEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                IADCEvents_SinkHelper helper;
                if (this.m_aEventSinkHelpers == null)
                {
                    return;
                }
                int count = this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (IADCEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                        if ((helper.m_onerrorDelegate != null) && helper.m_onerrorDelegate.Equals(handler))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // count was read before RemoveAt, so count <= 1 means the list is now
                            // empty. With count 1 the only helper goes and the connection point is
                            // released; with count 3, two helpers remain and the connection point
                            // stays open.
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                // Nulling both fields lets the next add run Init again and makes
                                // remove return early until then.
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

        /// <summary>
        /// Mirrors remove_onerror but matches on the readystatechange delegate instead.
        /// </summary>
        public void remove_onreadystatechange(IADCEvents_onreadystatechangeEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                IADCEvents_SinkHelper helper;
                if (this.m_aEventSinkHelpers == null)
                {
                    return;
                }
                int count = this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (IADCEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                        if ((helper.m_onreadystatechangeDelegate != null) && helper.m_onreadystatechangeDelegate.Equals(handler))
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

        /// <summary>
        /// The cast requires the container to implement the connection point container interface;
        /// nothing is looked up until the first handler is added.
        /// </summary>
        public IADCEvents_EventProvider(object container)
        {
            this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer) container;
        }

        private UCOMIConnectionPoint m_ConnectionPoint;
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Null before the first add and after the last remove; otherwise it holds one helper per
        /// active subscription.
        /// </summary>
        private ArrayList m_aEventSinkHelpers;
    }
}
