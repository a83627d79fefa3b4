/*
 * Connects .NET delegates to the COM connection-point events of two event interfaces, one provider
 * class per interface. Each provider keeps the event source's connection point container, and the
 * first handler added looks up the connection point and creates the list of sink helpers. Every
 * add makes a new sink helper, advises it on the connection point, and stores the returned cookie
 * and the delegate in it. A remove finds the first helper holding an equal delegate and unadvises
 * it by cookie; removing the last helper releases the connection point and clears both fields, so
 * the next add starts over. All adds and removes lock on the provider instance.
 */
namespace HelpCenterTypeLib
{
	using System.Runtime.InteropServices;
	using System;

	// ******************************************************************
	//  Event Provider class for HelpCenter.DPCHToolBarEvents events
	// ******************************************************************
	internal sealed partial class DPCHToolBarEvents_EventProvider : DPCHToolBarEvents_Event, IDisposable
	{
		System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
		/// <summary>
		/// One sink helper per added handler. It is null before the first add and again after the
		/// last helper is removed.
		/// </summary>
		System.Collections.ArrayList m_aEventSinkHelpers;
		/// <summary>
		/// Also serves as the "connected" flag: null means the next add must run Init first.
		/// </summary>
		System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;
	
		private void Init()
		{
			System.Runtime.InteropServices.UCOMIConnectionPoint pCP = null;
			Guid tmp_guid = new Guid(new byte[]{25,158,125,252,158,63,211,17,147,192,0,192,79,114,218,247});
			// The connection point is found by the fixed interface id built on the line above.
			m_ConnectionPointContainer.FindConnectionPoint(ref tmp_guid, out pCP);
			m_ConnectionPoint = pCP;
			m_aEventSinkHelpers = new System.Collections.ArrayList();
		}

		public void add_onCommand(DPCHToolBarEvents_onCommandEventHandler handler)
		{
			lock(this)
			{
				// Lazy setup: nothing is connected to the COM object until the first handler is
				// added.
				if (m_ConnectionPoint == null)
					Init();
				DPCHToolBarEvents_SinkHelper tmp_EventSinkHelper = new DPCHToolBarEvents_SinkHelper();
				int pdwCookie = 0;
				// Advise registers the helper as an event sink, and the cookie it returns is the
				// only key Unadvise accepts later.
				m_ConnectionPoint.Advise(tmp_EventSinkHelper, out pdwCookie);
				tmp_EventSinkHelper.m_dwCookie = pdwCookie;
				tmp_EventSinkHelper.m_onCommandDelegate = handler;
				// Adding the same delegate twice creates two helpers and two subscriptions, so it
				// takes two removes to undo.
				m_aEventSinkHelpers.Add(tmp_EventSinkHelper);
			}
		}

		public void remove_onCommand(DPCHToolBarEvents_onCommandEventHandler handler)
		{
			lock(this)
			{
				if (m_aEventSinkHelpers == null)
					return;
				int tmp_count = m_aEventSinkHelpers.Count;
				for (int tmp_index=0;tmp_index < tmp_count; tmp_index++)
				{
					DPCHToolBarEvents_SinkHelper tmp_EventSinkHelper = (DPCHToolBarEvents_SinkHelper)m_aEventSinkHelpers[tmp_index];
					// Only the first helper whose delegate is equal is removed.
					if ((tmp_EventSinkHelper.m_onCommandDelegate != null) && (handler == tmp_EventSinkHelper.m_onCommandDelegate))
					{
						m_aEventSinkHelpers.RemoveAt(tmp_index);
						m_ConnectionPoint.Unadvise(tmp_EventSinkHelper.m_dwCookie);
						// tmp_count is the count before RemoveAt, so 1 means the list is now
						// empty. Releasing the connection point and nulling both fields returns
						// the provider to its constructed state.
						if (tmp_count == 1)
						{
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						// Leaving the loop here also matters because the list has shrunk and
						// tmp_count is now one too large.
						break;
					}
				}
			}
		}

		// Constructor
		public DPCHToolBarEvents_EventProvider(object objectWithEvents)
		{
			// The cast throws InvalidCastException unless the object implements the connection
			// point container interface.
			m_ConnectionPointContainer = (System.Runtime.InteropServices.UCOMIConnectionPointContainer)objectWithEvents;
		} 

		public void Dispose()
		{
			// Runs the finalizer's cleanup now, then stops the garbage collector from running it
			// again.
			Finalize();
			System.GC.SuppressFinalize(this);
		}
	}

	// ******************************************************************
	//  Event Provider class for HelpCenter.DPCHConnectionCheckEvents events
	// ******************************************************************
	internal sealed partial class DPCHConnectionCheckEvents_EventProvider : DPCHConnectionCheckEvents_Event, IDisposable
	{
		System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
		System.Collections.ArrayList m_aEventSinkHelpers;
		System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;
	
		private void Init()
		{
			System.Runtime.InteropServices.UCOMIConnectionPoint pCP = null;
			// Same lookup as the toolbar provider, with a different interface id.
			Guid tmp_guid = new Guid(new byte[]{114,158,125,252,158,63,211,17,147,192,0,192,79,114,218,247});
			m_ConnectionPointContainer.FindConnectionPoint(ref tmp_guid, out pCP);
			m_ConnectionPoint = pCP;
			m_aEventSinkHelpers = new System.Collections.ArrayList();
		}

		/// <summary>
		/// onStatusChange and onCheckDone share one connection point and one helper list. Each
		/// helper sets only the delegate field for the event it was added for.
		/// </summary>
		public void add_onStatusChange(DPCHConnectionCheckEvents_onStatusChangeEventHandler handler)
		{
			lock(this)
			{
				if (m_ConnectionPoint == null)
					Init();
				DPCHConnectionCheckEvents_SinkHelper tmp_EventSinkHelper = new DPCHConnectionCheckEvents_SinkHelper();
				int pdwCookie = 0;
				m_ConnectionPoint.Advise(tmp_EventSinkHelper, out pdwCookie);
				tmp_EventSinkHelper.m_dwCookie = pdwCookie;
				tmp_EventSinkHelper.m_onStatusChangeDelegate = handler;
				m_aEventSinkHelpers.Add(tmp_EventSinkHelper);
			}
		}

		public void remove_onStatusChange(DPCHConnectionCheckEvents_onStatusChangeEventHandler handler)
		{
			lock(this)
			{
				if (m_aEventSinkHelpers == null)
					return;
				int tmp_count = m_aEventSinkHelpers.Count;
				for (int tmp_index=0;tmp_index < tmp_count; tmp_index++)
				{
					DPCHConnectionCheckEvents_SinkHelper tmp_EventSinkHelper = (DPCHConnectionCheckEvents_SinkHelper)m_aEventSinkHelpers[tmp_index];
					// The null check skips helpers that were added for onCheckDone.
					if ((tmp_EventSinkHelper.m_onStatusChangeDelegate != null) && (handler == tmp_EventSinkHelper.m_onStatusChangeDelegate))
					{
						m_aEventSinkHelpers.RemoveAt(tmp_index);
						m_ConnectionPoint.Unadvise(tmp_EventSinkHelper.m_dwCookie);
						// The count includes helpers for both events, so the connection point is
						// released only when the last helper of either kind is removed.
						if (tmp_count == 1)
						{
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
		}

		public void add_onCheckDone(DPCHConnectionCheckEvents_onCheckDoneEventHandler handler)
		{
			lock(this)
			{
				if (m_ConnectionPoint == null)
					Init();
				DPCHConnectionCheckEvents_SinkHelper tmp_EventSinkHelper = new DPCHConnectionCheckEvents_SinkHelper();
				int pdwCookie = 0;
				m_ConnectionPoint.Advise(tmp_EventSinkHelper, out pdwCookie);
				tmp_EventSinkHelper.m_dwCookie = pdwCookie;
				tmp_EventSinkHelper.m_onCheckDoneDelegate = handler;
				m_aEventSinkHelpers.Add(tmp_EventSinkHelper);
			}
		}

		public void remove_onCheckDone(DPCHConnectionCheckEvents_onCheckDoneEventHandler handler)
		{
			lock(this)
			{
				if (m_aEventSinkHelpers == null)
					return;
				int tmp_count = m_aEventSinkHelpers.Count;
				for (int tmp_index=0;tmp_index < tmp_count; tmp_index++)
				{
					DPCHConnectionCheckEvents_SinkHelper tmp_EventSinkHelper = (DPCHConnectionCheckEvents_SinkHelper)m_aEventSinkHelpers[tmp_index];
					// The null check skips helpers that were added for onStatusChange.
					if ((tmp_EventSinkHelper.m_onCheckDoneDelegate != null) && (handler == tmp_EventSinkHelper.m_onCheckDoneDelegate))
					{
						m_aEventSinkHelpers.RemoveAt(tmp_index);
						m_ConnectionPoint.Unadvise(tmp_EventSinkHelper.m_dwCookie);
						if (tmp_count == 1)
						{
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
		}

		// Constructor
		public DPCHConnectionCheckEvents_EventProvider(object objectWithEvents)
		{
			// The cast throws InvalidCastException unless the object implements the connection
			// point container interface.
			m_ConnectionPointContainer = (System.Runtime.InteropServices.UCOMIConnectionPointContainer)objectWithEvents;
		} 

		public void Dispose()
		{
			// Same cleanup as the toolbar provider's Dispose.
			Finalize();
			System.GC.SuppressFinalize(this);
		}
	}
}
