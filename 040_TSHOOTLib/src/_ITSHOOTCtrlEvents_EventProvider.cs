/*
 * Bridges COM connection-point events to .NET delegates for the Render and Sniffing events. Each
 * handler that is added gets its own sink helper, advised on the container's connection point. The
 * returned cookie is kept on the helper so the matching remove can unadvise that one sink. The
 * connection point is looked up lazily on the first add and released once the last helper is
 * removed, so the next add looks it up again. Every add and remove locks on the provider instance,
 * which guards the shared helper list and connection point.
 */
namespace TSHOOTLib
{
    using System;
    using System.Collections;
    using System.Runtime.InteropServices;
    using System.Threading;

    internal sealed partial class _ITSHOOTCtrlEvents_EventProvider : _ITSHOOTCtrlEvents_Event, IDisposable
    {
        /// <summary>
        /// Set once by the constructor; Init needs it to find the connection point.
        /// </summary>
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Holds every advised sink helper; null before the first add and again after the last
        /// remove.
        /// </summary>
        private ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// Null until Init runs and again after the last sink is removed, which is what the add
        /// methods test to decide whether to call Init.
        /// </summary>
        private UCOMIConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// Asks the container for the connection point of the event interface whose IID is built
        /// below, then starts an empty helper list.
        /// </summary>
        private void Init()
        {
            UCOMIConnectionPoint cp = null;
            Guid iid = new Guid(new byte[] { 115, 104, 16, 75, 54, 221, 208, 17, 139, 68, 0, 160, 36, 221, 158, 255 });
            this.m_ConnectionPointContainer.FindConnectionPoint(ref iid, out cp);
            this.m_ConnectionPoint = cp;
            this.m_aEventSinkHelpers = new ArrayList();
        }

        public void add_Render(_ITSHOOTCtrlEvents_RenderEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                // This helper carries only the Render delegate; its Sniffing delegate stays null,
                // which remove_Sniffing relies on to pass it over.
                _ITSHOOTCtrlEvents_SinkHelper helper = new _ITSHOOTCtrlEvents_SinkHelper();
                int pdwCookie = 0;
                this.m_ConnectionPoint.Advise(helper, out pdwCookie);
                // The cookie must be kept, since Unadvise in remove_Render needs it to detach
                // exactly this sink.
                helper.m_dwCookie = pdwCookie;
                helper.m_RenderDelegate = value;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void add_Sniffing(_ITSHOOTCtrlEvents_SniffingEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _ITSHOOTCtrlEvents_SinkHelper helper = new _ITSHOOTCtrlEvents_SinkHelper();
                int pdwCookie = 0;
                this.m_ConnectionPoint.Advise(helper, out pdwCookie);
                helper.m_dwCookie = pdwCookie;
                helper.m_SniffingDelegate = value;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public _ITSHOOTCtrlEvents_EventProvider(object container)
        {
            // The cast throws if the object does not implement the connection-point container
            // interface, so a wrong container fails here rather than at the first add.
            this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer) container;
        }

        public void Dispose()
        {
            // Runs the finalizer's cleanup now, then suppresses finalization so it does not run a
            // second time.
            this.Finalize();
            GC.SuppressFinalize(this);
        }

        public void remove_Render(_ITSHOOTCtrlEvents_RenderEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                // A null list means nothing is subscribed, giving a count of 0 and skipping the
                // loop.
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        _ITSHOOTCtrlEvents_SinkHelper helper = (_ITSHOOTCtrlEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                        // Only the first helper whose Render delegate equals the handler is
                        // removed, so a handler added twice needs two removes.
                        if ((helper.m_RenderDelegate != null) && helper.m_RenderDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // count was read before RemoveAt, so a count of 1 means the helper
                            // just removed was the last one; the connection point is then released
                            // and both fields reset so the next add calls Init again.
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

        public void remove_Sniffing(_ITSHOOTCtrlEvents_SniffingEventHandler value)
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
                        _ITSHOOTCtrlEvents_SinkHelper helper = (_ITSHOOTCtrlEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                        // Same matching as remove_Render but against the Sniffing delegate;
                        // helpers made by add_Render have it null and are skipped.
                        if ((helper.m_SniffingDelegate != null) && helper.m_SniffingDelegate.Equals(value))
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
    }
}
