/*
 * Receives text control events from COM and forwards each to its delegate field only when that
 * field is non-null: JustificationChanged passes the new justification value, OnRightClick passes
 * two integers, and TextChangedByUser passes nothing.
 */
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;
using Microsoft.Win32;

#pragma warning disable 1591

namespace VALLAVIK
{
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class _IDdsTextEvents_SinkHelper : _IDdsTextEvents
    {
        public int m_dwCookie;

        public _IDdsTextEvents_JustificationChangedEventHandler m_JustificationChangedDelegate;

        public _IDdsTextEvents_OnRightClickEventHandler m_OnRightClickDelegate;

        public _IDdsTextEvents_TextChangedByUserEventHandler m_TextChangedByUserDelegate;

        public void JustificationChanged(DdsTextJustificationType a)
        {
            if (m_JustificationChangedDelegate != null)
            {
                m_JustificationChangedDelegate(a);
            }
        }

        /// <summary>
        /// The two integers reach the handler in the same order they arrive.
        /// </summary>
        public void OnRightClick(int a, int b)
        {
            if (m_OnRightClickDelegate != null)
            {
                m_OnRightClickDelegate(a, b);
            }
        }

        public void TextChangedByUser()
        {
            if (m_TextChangedByUserDelegate != null)
            {
                m_TextChangedByUserDelegate();
            }
        }

        /// <summary>
        /// The constructor is internal, so only this assembly creates the helper; all three
        /// delegates start null and m_dwCookie starts at 0.
        /// </summary>
        internal _IDdsTextEvents_SinkHelper()
        {
            m_dwCookie = 0;
            m_JustificationChangedDelegate = null;
            m_OnRightClickDelegate = null;
            m_TextChangedByUserDelegate = null;
        }
    }
}
