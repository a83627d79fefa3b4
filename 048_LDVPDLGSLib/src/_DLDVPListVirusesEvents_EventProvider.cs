/*
 * Lets managed handlers subscribe to a COM object's VirusSelected event. The first add runs Init
 * to find the connection point, then each add advises a new sink helper that carries the handler
 * and its cookie. Remove finds the first helper with an equal delegate, unadvises it, and drops
 * the connection point once none remain. Both paths lock the instance.
 */
namespace LDVPDLGSLib
{
	using System;
	using System.Runtime.InteropServices;
	using System.Collections;
	using System.Runtime.CompilerServices;


	internal sealed partial class _DLDVPListVirusesEvents_EventProvider : _DLDVPListVirusesEvents_Event, IDisposable
	{
		#region Private Data Members

		private UCOMIConnectionPointContainer m_ConnectionPointContainer;
		private ArrayList m_aEventSinkHelpers;
		private UCOMIConnectionPoint m_ConnectionPoint;
		#endregion

		#region Private/Internal Methods


		private void Init()
		{
			UCOMIConnectionPoint tmp = null;
			Guid g = new Guid(new byte[] { 0xBA, 0xB2, 0x76, 0x2E, 0x03, 0xC6, 0xD1, 0x11, 0x82, 0x6C, 0x00, 0xA0, 0xC9, 0x5C, 0x07, 0x56 });
			m_ConnectionPointContainer.FindConnectionPoint(ref g, out tmp);
			m_ConnectionPoint = tmp;
			m_aEventSinkHelpers = new ArrayList();
		}



		public void add_VirusSelected(_DLDVPListVirusesEvents_VirusSelectedEventHandler handler)
		{
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();
				_DLDVPListVirusesEvents_SinkHelper helper = new _DLDVPListVirusesEvents_SinkHelper();

				int cookie = 0;
				// The cookie returned by Advise is what Unadvise needs later; adding one delegate
				// twice advises two separate helpers.
				m_ConnectionPoint.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_VirusSelectedDelegate  = handler;
				m_aEventSinkHelpers.Add(helper);
			}
		}


		public void remove_VirusSelected(_DLDVPListVirusesEvents_VirusSelectedEventHandler handler)
		{
			lock(this)
			{
				if(m_aEventSinkHelpers == null)
					return;
				int count = m_aEventSinkHelpers.Count;

				int index = 0;
				while(index < count)
				{
					_DLDVPListVirusesEvents_SinkHelper helper = (_DLDVPListVirusesEvents_SinkHelper)m_aEventSinkHelpers[index];

					if(helper.m_VirusSelectedDelegate  != null &&
						helper.m_VirusSelectedDelegate .Equals(handler))
					{
						m_aEventSinkHelpers.RemoveAt(index);
						m_ConnectionPoint.Unadvise(helper.m_dwCookie);
						// count was read before RemoveAt, so 1 means the list is now empty; with A
						// and B added, removing A keeps the connection, then removing B releases
						// it.
						if(count == 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
					index ++;
				}
			}
		}

		#endregion

		#region Constructor/Dispose
	
		public _DLDVPListVirusesEvents_EventProvider(object container)
		{
			m_ConnectionPointContainer= (UCOMIConnectionPointContainer)container;
		}

		public void Dispose()
		{
			this.Finalize();
			GC.SuppressFinalize(this);
		}

		#endregion
}
}
