/*
 * Receives COM event calls for the generic control and forwards each one to the matching delegate
 * field when that field is set; the constructor is internal, so only this assembly creates
 * helpers, and it starts every field empty.
 */
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;
using Microsoft.Win32;

#pragma warning disable 1591

namespace VALLAVIK
{
    /// <summary>
    /// With no class interface, COM sees only the implemented event interface.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class _IDdsGenericEvents_SinkHelper : _IDdsGenericEvents
    {
        public int m_dwCookie;

        public _IDdsGenericEvents_CaptionChangedEventHandler m_CaptionChangedDelegate;

        public _IDdsGenericEvents_DblClickEventHandler m_DblClickDelegate;

        public _IDdsGenericEvents_ClickEventHandler m_ClickDelegate;

        public void CaptionChanged()
        {
            // Skipping a null delegate lets an event with no handler return quietly instead of
            // throwing.
            if (m_CaptionChangedDelegate != null)
            {
                m_CaptionChangedDelegate();
            }
        }

        public void DblClick(DdsMouseButton a, int b, int c, int d)
        {
            if (m_DblClickDelegate != null)
            {
                m_DblClickDelegate(a, b, c, d);
            }
        }

        public void Click(DdsMouseButton a, int b, int c, int d)
        {
            if (m_ClickDelegate != null)
            {
                m_ClickDelegate(a, b, c, d);
            }
        }

        internal _IDdsGenericEvents_SinkHelper()
        {
            m_dwCookie = 0;
            m_CaptionChangedDelegate = null;
            m_DblClickDelegate = null;
            m_ClickDelegate = null;
        }
    }
}
