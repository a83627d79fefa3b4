/*
 * Bridges a COM connection point to a .NET event: each handler added to CalendarAlarm gets its own
 * sink helper advised on the connection point. The connection point is found lazily on the first
 * add, from the container given to the constructor. Removing the last handler, or calling Dispose,
 * unadvises the sinks, releases the connection point and resets the state so that a later add
 * finds it again.
 */
using System;
using System.Collections;
using System.Runtime.InteropServices;

namespace QuabeVo
{
	[ClassInterface(ClassInterfaceType.None)]
	internal sealed class ICalendarNotify_EventProvider : ICalendarNotify_Event, IDisposable
	{
		private UCOMIConnectionPointContainer m_ConnectionPointContainer;
		private ArrayList m_aEventSinkHelpers;
		private UCOMIConnectionPoint m_ConnectionPoint;
		
		/// <summary>
		/// Runs under the add lock before any Advise, and starts a fresh, empty sink list.
		/// </summary>
		private void Init()
		{
			UCOMIConnectionPoint pCP = null;

			Guid g = new System.Guid(new byte[]{0x71, 0x2D, 
			                           0xF9, 0xB8, 0x66, 0x3E, 
			                           0x23, 0x4C, 0x85, 0x85, 
			                           0xFF, 0x05, 0x82, 0xA0, 
			                           0xF1, 0x1A});
			m_ConnectionPointContainer.FindConnectionPoint(ref g, out pCP);
			
			m_ConnectionPoint = pCP;
			
			m_aEventSinkHelpers = new ArrayList();
		}
		
		public event ICalendarNotify_CalendarAlarmEventHandler CalendarAlarm
		{
		add
		{
		lock(this)
		{
			// Null on the first add and again after release, so Init looks the connection point up
			// again.
			if (m_ConnectionPoint == null) 
			{
				Init();
			}

			ICalendarNotify_SinkHelper	EvSinkHelper = new ICalendarNotify_SinkHelper();
			int	handle = 0;
			m_ConnectionPoint.Advise(EvSinkHelper,out handle);

			// Advise returns this cookie, which remove and Dispose later need to unadvise this
			// exact sink.
			EvSinkHelper.m_dwCookie = handle;
			EvSinkHelper.m_CalendarAlarmDelegate = value;
			
			m_aEventSinkHelpers.Add(EvSinkHelper);
		}
		}

		remove
		{
		lock(this)
		{
			// Null before any add or after release, when nothing is advised.
			if (m_aEventSinkHelpers == null)
			{
				return;
			}

			int AEDLength = m_aEventSinkHelpers.Count;
			for(int i=0;i<AEDLength;i++){
				ICalendarNotify_SinkHelper	EvSinkHelper = (ICalendarNotify_SinkHelper)m_aEventSinkHelpers[i];
				
				// Only the first matching sink is removed, so a handler added twice needs two
				// removes.
				if (EvSinkHelper.m_CalendarAlarmDelegate != null && 
					EvSinkHelper.m_CalendarAlarmDelegate.Equals(value) == true)
				{
					m_aEventSinkHelpers.RemoveAt(i);
					m_ConnectionPoint.Unadvise(EvSinkHelper.m_dwCookie);

					// AEDLength holds the count before RemoveAt, so a value of 1 means the list is
					// now empty.
					if (AEDLength == 1)
					{
						Marshal.ReleaseComObject(m_ConnectionPoint);
						m_ConnectionPoint = null;
						m_aEventSinkHelpers = null;
					}
					break;
				}

			}
		}
		}
		}
		
		public ICalendarNotify_EventProvider(object objectToConvert)
		{
			m_ConnectionPointContainer = (UCOMIConnectionPointContainer)objectToConvert;
		}
		public void Dispose()
		{
			lock(this)
			{
				if (m_ConnectionPoint != null)
				{
					foreach (ICalendarNotify_SinkHelper EvSinkHelper in m_aEventSinkHelpers)
					{
						m_ConnectionPoint.Unadvise(EvSinkHelper.m_dwCookie);
					}
					Marshal.ReleaseComObject(m_ConnectionPoint);
					m_ConnectionPoint = null;
					m_aEventSinkHelpers = null;
				}
			}
			GC.SuppressFinalize(this);
		}
	}
}
