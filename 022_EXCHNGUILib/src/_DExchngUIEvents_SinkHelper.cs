/*
 * Event sink implementing _DExchngUIEvents. Its m_dwCookie field starts at zero.
 */
using System.Runtime.InteropServices;

namespace EXCHNGUILib
{
	[ClassInterface(ClassInterfaceType.None)]
	public sealed class _DExchngUIEvents_SinkHelper : _DExchngUIEvents
	{
		public int m_dwCookie;

		internal _DExchngUIEvents_SinkHelper()
		{
			m_dwCookie = 0;
		}
	}
}
