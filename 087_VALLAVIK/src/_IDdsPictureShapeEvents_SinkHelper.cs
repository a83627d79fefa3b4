/*
 * Holds only m_dwCookie, which its internal constructor sets to 0, and declares no event methods
 * of its own.
 */
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;
using Microsoft.Win32;

#pragma warning disable 1591

namespace VALLAVIK
{
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class _IDdsPictureShapeEvents_SinkHelper : _IDdsPictureShapeEvents
    {
        public int m_dwCookie;

        internal _IDdsPictureShapeEvents_SinkHelper()
        {
            m_dwCookie = 0;
        }
    }
}
