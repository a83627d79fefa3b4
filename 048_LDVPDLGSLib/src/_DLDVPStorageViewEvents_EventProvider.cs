/*
 * Lets managed handlers subscribe to a COM object's ShowOptions event. Each add, under a lock on
 * the instance, runs Init if no connection point is held, advises a fresh sink helper and records
 * its cookie and handler. Each remove unadvises the first helper whose delegate is equal and, when
 * it was the only one, releases the connection point and clears the list.
 */
namespace LDVPDLGSLib
{
	using System;
	using System.Runtime.InteropServices;
	using System.Collections;
	using System.Runtime.CompilerServices;


	internal sealed partial class _DLDVPStorageViewEvents_EventProvider : _DLDVPStorageViewEvents_Event, IDisposable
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
			Guid g = new Guid(new byte[] { 0xF4, 0x7B, 0xC5, 0x40, 0x86, 0xCA, 0xD1, 0x11, 0xB7, 0x82, 0x00, 0xA0, 0xC9, 0x9C, 0x71, 0x31 });
			m_ConnectionPointContainer.FindConnectionPoint(ref g, out tmp);
			m_ConnectionPoint = tmp;
			m_aEventSinkHelpers = new ArrayList();
		}



		public void add_ShowOptions(_DLDVPStorageViewEvents_ShowOptionsEventHandler handler)
		{
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();
				_DLDVPStorageViewEvents_SinkHelper helper = new _DLDVPStorageViewEvents_SinkHelper();

				int cookie = 0;
				m_ConnectionPoint.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_ShowOptionsDelegate  = handler;
				m_aEventSinkHelpers.Add(helper);
			}
		}


		public void remove_ShowOptions(_DLDVPStorageViewEvents_ShowOptionsEventHandler handler)
		{
			lock(this)
			{
				// A null list means nothing was ever added or the last handler has been removed,
				// so there is nothing to do.
				if(m_aEventSinkHelpers == null)
					return;
				int count = m_aEventSinkHelpers.Count;

				int index = 0;
				while(index < count)
				{
					_DLDVPStorageViewEvents_SinkHelper helper = (_DLDVPStorageViewEvents_SinkHelper)m_aEventSinkHelpers[index];

					if(helper.m_ShowOptionsDelegate  != null &&
						helper.m_ShowOptionsDelegate .Equals(handler))
					{
						m_aEventSinkHelpers.RemoveAt(index);
						m_ConnectionPoint.Unadvise(helper.m_dwCookie);
						// count predates RemoveAt, so this branch runs only when the removed
						// helper was the last; nulling the fields makes the next add call Init
						// again.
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
	
		public _DLDVPStorageViewEvents_EventProvider(object container)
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
