using System;
using System.Runtime.InteropServices;
using System.Threading;

namespace EXCHNGUILib
{
	// The Guid is the one _DExchngUIEvents_EventProvider asks the connection point for; the code
	// gives no events for it.
	[ComImport]
	[Guid("FF1C1AB7-C27D-11D1-8263-00A0C95C0756")]
	public interface _DExchngUIEvents
	{
	}

	[ComEventInterface(typeof(_DExchngUIEvents), typeof(_DExchngUIEvents_EventProvider))]
	[ComVisible(false)]
	public interface _DExchngUIEvents_Event
	{
	}

	// The coclass interface carries the Guid of the coclass's default interface, _DExchngUI.
	[ComImport]
	[CoClass(typeof(ExchngUIClass))]
	[Guid("FF1C1AB6-C27D-11D1-8263-00A0C95C0756")]
	public interface ExchngUI : _DExchngUI, _DExchngUIEvents_Event
	{
	}

	internal sealed partial class _DExchngUIEvents_EventProvider
	{
		// Dispose's cleanup: every sink unadvised and the connection point released.
		private void Finalize()
		{
			Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint != null)
				{
					foreach (_DExchngUIEvents_SinkHelper helper in m_aEventSinkHelpers)
					{
						m_ConnectionPoint.Unadvise(helper.m_dwCookie);
					}
					Marshal.ReleaseComObject(m_ConnectionPoint);
				}
			}
			catch (Exception)
			{
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
	}
}
