/*
 * Event sink implementing _HHCtrlEvents that forwards each incoming Click to one stored delegate.
 */
using System.Runtime.InteropServices;

namespace HHCTRLLib
{
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class _HHCtrlEvents_SinkHelper : _HHCtrlEvents
    {
        /// <summary>
        /// Connection cookie for this sink; starts at 0.
        /// </summary>
        public int m_dwCookie;

        public _HHCtrlEvents_ClickEventHandler m_ClickDelegate;

        public void Click(string ParamString)
        {

            // With no delegate assigned, the callback is silently ignored.
            if (m_ClickDelegate != null)
                m_ClickDelegate(ParamString);
        }

        #region Implementation

        internal _HHCtrlEvents_SinkHelper()
        {
            m_dwCookie = 0;
            m_ClickDelegate = null;
        }


        #endregion
    }

}
