/*
 * Receives the icon control's Click event from COM and passes its five arguments unchanged to
 * m_ClickDelegate when one is set; otherwise the call does nothing.
 */
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;
using Microsoft.Win32;

#pragma warning disable 1591

namespace VALLAVIK
{
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class _IDdsIconEvents_SinkHelper : _IDdsIconEvents
    {
        public int m_dwCookie;

        public _IDdsIconEvents_ClickEventHandler m_ClickDelegate;

        public void Click(IDdsDiagramObject a, DdsMouseButton b, int c, int d, int e)
        {
            if (m_ClickDelegate != null)
            {
                m_ClickDelegate(a, b, c, d, e);
            }
        }

        /// <summary>
        /// Starts with m_dwCookie at 0 and no handler.
        /// </summary>
        internal _IDdsIconEvents_SinkHelper()
        {
            m_dwCookie = 0;
            m_ClickDelegate = null;
        }
    }
}
