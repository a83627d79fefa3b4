/*
 * Bridges a COM object's outgoing ProgressReport events to .NET delegates. The constructor casts
 * the runtime-callable wrapper to a connection point container. The first handler added looks up
 * the connection point for one fixed interface id and creates the sink helper list. Each handler
 * gets its own sink helper, advised on that connection point, whose cookie is kept so removal can
 * unadvise it. Add and remove both lock on the instance, since they share the connection point and
 * the list.
 */
namespace DGLOGSLib
{
    using System;
    using System.Collections;
    using System.Reflection;
    using System.Runtime.InteropServices;
    using System.Threading;

    internal sealed partial class _IDglogsComEvents_EventProvider : _IDglogsComEvents_Event, IDisposable
    {
        // Fields
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Holds one sink helper per added handler; it is null before the first add and again after
        /// the last removal.
        /// </summary>
        private ArrayList m_aEventSinkHelpers;
        private UCOMIConnectionPoint m_ConnectionPoint;

        // Methods
        public _IDglogsComEvents_EventProvider(object RCWObj)
        {
            m_ConnectionPointContainer = (UCOMIConnectionPointContainer)RCWObj;
        }

        public void add_ProgressReport(_IDglogsComEvents_ProgressReportEventHandler Handler)
        {
            Monitor.Enter(this);
            try
            {
                // A null connection point means no handlers are attached, either never or since
                // the last removal, so a later add initializes again.
                if (m_ConnectionPoint == null)
                {
                    Init();
                }
                _IDglogsComEvents_SinkHelper sinkHelper = new _IDglogsComEvents_SinkHelper();
                int cookie = 0;
                // The cookie returned by Advise identifies this subscription and is what Unadvise
                // needs later.
                m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_ProgressReportDelegate = Handler;
                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        private void Init()
        {
            UCOMIConnectionPoint ppCP = null;
            Guid iid = new Guid(new byte[] { 0xff, 0x72, 0x37, 0x45, 2, 0xf9, 0xff, 0x41, 0x90, 0x73, 0xbb, 0x16, 0x40, 0x8b, 0x24, 0x3a });
            m_ConnectionPointContainer.FindConnectionPoint(ref iid, out ppCP);
            m_ConnectionPoint = ppCP;
            m_aEventSinkHelpers = new ArrayList();
        }

        public void remove_ProgressReport(_IDglogsComEvents_ProgressReportEventHandler Handler)
        {
            Monitor.Enter(this);
            try
            {
                // A null list means no handlers exist, so the loop is skipped and nothing happens.
                int count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < count; i++)
                {
                    _IDglogsComEvents_SinkHelper helper = (_IDglogsComEvents_SinkHelper)m_aEventSinkHelpers[i];
                    // Only the first matching helper is removed, so a handler added twice leaves
                    // one subscription active.
                    if ((helper.m_ProgressReportDelegate != null) && helper.m_ProgressReportDelegate.Equals(Handler))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        // The count was taken before removal, so a value of 1 means the list is
                        // now empty; releasing and nulling both fields makes the next add call
                        // Init.
                        if (count == 1)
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
            typeof(object).GetMethod("Finalize", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(this, null);
            GC.SuppressFinalize(this);
        }
    }
}
