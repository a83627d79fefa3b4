/*
 * Connects .NET Click handlers to a COM object's event connection point. The constructor only
 * stores the container, and the first add_Click looks up the connection point through Init. Each
 * handler gets its own sink helper, which is advised separately and kept in a list with its
 * cookie. remove_Click unadvises the first helper whose delegate equals the one given, and after
 * the last one it releases the connection point so a later add starts over. Both methods lock on
 * the instance.
 */
namespace POPUPLib
{
    using System;
    using System.Collections;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Summary description for _DPopupEvents_EventProvider.
    /// </summary>
    internal sealed partial class _DPopupEvents_EventProvider : _DPopupEvents_Event, IDisposable
    {
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        private ArrayList m_aEventSinkHelpers;
        private UCOMIConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// Asks the container for the connection point of the event interface named by this GUID
        /// and starts an empty helper list.
        /// </summary>
        private void Init()
        {
            UCOMIConnectionPoint tmp_ConnectionPoint = null;
            Guid tmp_Guid = new Guid(0x8f0dd2c9, 0x786e, 0x11d0, 0xa6, 0x71, 0x00, 0x00, 0x92, 0x90, 0x9a, 0xb2);
            m_ConnectionPointContainer.FindConnectionPoint(ref tmp_Guid, out tmp_ConnectionPoint);
            m_ConnectionPoint = tmp_ConnectionPoint;
            m_aEventSinkHelpers = new ArrayList();
        }

        public void add_Click(_DPopupEvents_ClickEventHandler clickEvent)
        {
            lock (this)
            {
                // Null means either first use or that remove_Click released the point after the
                // last handler, so it is looked up again.
                if (m_ConnectionPoint == null)
                    Init();

                _DPopupEvents_SinkHelper tmp_EventSinkHelper = new _DPopupEvents_SinkHelper();
                int tmp_Cookie = 0;
                // The source returns a cookie that Unadvise later needs to detach this exact
                // helper.
                m_ConnectionPoint.Advise(tmp_EventSinkHelper, out tmp_Cookie);
                tmp_EventSinkHelper.m_dwCookie = tmp_Cookie;
                tmp_EventSinkHelper.m_ClickDelegate = clickEvent;
                m_aEventSinkHelpers.Add(tmp_EventSinkHelper);
            }
        }

        public void remove_Click(_DPopupEvents_ClickEventHandler clickEvent)
        {
            lock (this)
            {
                // A null list gives zero passes, so removing an unknown handler does nothing.
                int tmp_nEventSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;

                for (int i = 0; i < tmp_nEventSinkCount; i++)
                {
                    _DPopupEvents_SinkHelper tmp_EventSinkHelper = (_DPopupEvents_SinkHelper)m_aEventSinkHelpers[i];
                    if (tmp_EventSinkHelper.m_ClickDelegate != null &&
                        tmp_EventSinkHelper.m_ClickDelegate.Equals(clickEvent))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(tmp_EventSinkHelper.m_dwCookie);
                        // The count was read before RemoveAt, so 1 here means the list is now
                        // empty.
                        if (tmp_nEventSinkCount == 1)
                        {
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        // Only the first match goes, so a handler added twice needs two removals.
                        break;
                    }
                }
            }
        }


        /// <summary>
        /// Throws InvalidCastException if the object lacks UCOMIConnectionPointContainer.
        /// </summary>
        public _DPopupEvents_EventProvider(Object container)
        {
            m_ConnectionPointContainer = (UCOMIConnectionPointContainer)container;
        }

        #region IDisposable Members

        public void Dispose()
        {
            Finalize();
            GC.SuppressFinalize(this);
        }

        #endregion
    }
}
