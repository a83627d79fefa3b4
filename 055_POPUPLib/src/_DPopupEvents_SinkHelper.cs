/*
 * Stands in as the COM event sink, receiving Click from the source and passing it to one stored
 * delegate, or doing nothing when none is set.
 */
namespace POPUPLib
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// Summary description for _DPopupEvents_SinkHelper.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    internal class _DPopupEvents_SinkHelper : _DPopupEvents
    {
        /// <summary>
        /// Cookie from Advise, which the provider passes to Unadvise when this handler is removed.
        /// </summary>
        public int m_dwCookie;
        public _DPopupEvents_ClickEventHandler m_ClickDelegate;

        public _DPopupEvents_SinkHelper()
        {
            m_dwCookie = 0;
            m_ClickDelegate = null;
        }

        #region _DPopupEvents Members

        void _DPopupEvents.Click()
        {
            if (m_ClickDelegate != null)
                m_ClickDelegate();
        }

        #endregion
    }
}
