/*
 * Bridges COM connection-point events from a surface object into .NET delegates, with one
 * add/remove accessor pair for each event of IDdsSurfaceEventControl_Event. The constructor only
 * stores the container. The first add call runs Init, which looks up a connection point by a fixed
 * interface GUID and creates the helper list. Each add creates its own
 * IDdsSurfaceEventControl_SinkHelper, advises it on the shared connection point, and records the
 * returned cookie and the one delegate it carries. Each remove finds the first helper holding an
 * equal delegate for that event and unadvises it by cookie; when that helper was the last one, it
 * releases the connection point and resets the state, so a later add starts over. All accessors
 * run under a Monitor lock taken on the provider instance.
 */
using System;
using System.Collections;
using System.Reflection;
using System.Runtime.InteropServices;
using System.Threading;
using UCOMIConnectionPoint=System.Runtime.InteropServices.UCOMIConnectionPoint;
using UCOMIConnectionPointContainer=System.Runtime.InteropServices.UCOMIConnectionPointContainer;

namespace DDSLibrary
{
	internal sealed partial class IDdsSurfaceEventControl_EventProvider : IDdsSurfaceEventControl_Event, IDisposable 
	{
		/// <summary>
		/// Set by the constructor and never cleared in this class. Init asks it for the connection
		/// point each time the state has been reset.
		/// </summary>
		private UCOMIConnectionPointContainer m_ConnectionPointContainer=null;
		/// <summary>
		/// Holds one IDdsSurfaceEventControl_SinkHelper per successful add, in subscription order.
		/// It is null before the first add and null again after the last helper is removed; the
		/// remove accessors treat null as an empty list.
		/// </summary>
		private System.Collections.ArrayList  m_aEventSinkHelpers=null;
		/// <summary>
		/// Shared by every event, since all helpers are advised on this one point. Null means
		/// uninitialized, which makes the next add call Init. It is set back to null only right
		/// after ReleaseComObject in a remove accessor.
		/// </summary>
		UCOMIConnectionPoint                  m_ConnectionPoint=null;
        
		/// <summary>
		/// Lazily binds to the container's connection point. It is called only from the add
		/// accessors, while the lock is held and m_ConnectionPoint is null. Both fields are
		/// assigned only after FindConnectionPoint returns, so if the lookup throws,
		/// m_ConnectionPoint stays null and the next add tries again.
		/// </summary>
		private void Init() 
		{
			UCOMIConnectionPoint pCP=null;
			// The GUID is built from a fixed 16-byte array and passed by ref, as
			// FindConnectionPoint requires. Its value selects which outgoing interface the
			// container returns a point for.
			Guid tmp= new Guid(new byte[] {0x46,0xde,0x36,0xab,0xf4,0x2b,0xce,0x11,0xab,0x3c,0x00,0xaa,0x00,0x44,0x04,0xfb});
			m_ConnectionPointContainer.FindConnectionPoint(ref tmp, out pCP);
			m_ConnectionPoint=(UCOMIConnectionPoint)pCP;
			// The list is created here and not in the constructor, so its lifetime matches the
			// connection point's: both become non-null together here and null together in a
			// remove.
			m_aEventSinkHelpers = new ArrayList();
		}

		/// <summary>
		/// Subscribes a handler to DDS_NotifyDragVisualization. The same steps recur in every add
		/// accessor below: lazy Init, one new sink helper per call, Advise, then storing the cookie
		/// and the delegate. Adding the same delegate twice creates two helpers and two advisory
		/// connections, and each later remove takes away only one of them.
		/// </summary>
		public void add_DDS_NotifyDragVisualization(IDdsSurfaceEventControl_DDS_NotifyDragVisualizationEventHandler _delegate)
		{
			// Locking on the provider instance makes the null check, Init and the list update one
			// step. Two first subscribers on different threads therefore cannot both run Init.
			Monitor.Enter(this);
			try 
			{
				if (m_ConnectionPoint==null)
					Init();

				int cookie;
				IDdsSurfaceEventControl_SinkHelper m_EventSink_Com2Interop = new IDdsSurfaceEventControl_SinkHelper();
				// Advise registers the helper with the COM source and returns a cookie for this
				// one connection. The cookie is stored on the helper because Unadvise needs it
				// later.
				m_ConnectionPoint.Advise(m_EventSink_Com2Interop, out cookie);
				m_EventSink_Com2Interop.m_dwCookie = cookie;
				m_EventSink_Com2Interop.m_DDS_NotifyDragVisualizationDelegate = _delegate;
				// Only a helper that was advised successfully reaches the list. If Advise throws,
				// the finally block still releases the lock and the list is unchanged.
				m_aEventSinkHelpers.Add(m_EventSink_Com2Interop);

			}
			finally 
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Unsubscribes the first helper, in list order, whose DDS_NotifyDragVisualization delegate
		/// equals the given one. Delegate.Equals compares target and method (for multicast
		/// delegates, the invocation lists), so a new delegate built from the same method and
		/// object still matches. An unknown delegate, or a call before any add, leaves everything
		/// unchanged.
		/// </summary>
		public void remove_DDS_NotifyDragVisualization(IDdsSurfaceEventControl_DDS_NotifyDragVisualizationEventHandler _delegate)
		{
			Monitor.Enter(this);
			try
			{
				IDdsSurfaceEventControl_SinkHelper eventSink;
				int i;
				// The count is read once, before the loop. A null list, whether no add has run yet
				// or everything was removed, gives 0 and the loop is skipped.
				int nEventSinkHelpers = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;

				for (i=0; i<nEventSinkHelpers; i++) 
				{
					eventSink = (IDdsSurfaceEventControl_SinkHelper)m_aEventSinkHelpers[i];

					// find the detail sink that has our delegate
					if (eventSink.m_DDS_NotifyDragVisualizationDelegate != null && eventSink.m_DDS_NotifyDragVisualizationDelegate.Equals(_delegate))
					{
						// The helper leaves the list before Unadvise runs; its cookie is still
						// read from the local eventSink. If Unadvise throws, the helper is already
						// out of the list and the finally block still releases the lock.
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(eventSink.m_dwCookie);

						// if this sink helper was the only one, clean up
						if (nEventSinkHelpers==1) 
						{
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						// Leaving right after RemoveAt is required. The loop bound still holds the
						// old count, so another pass could index past the shortened list; leaving
						// here also limits each call to removing one helper.
						break;
					}
				}
			}
			finally 
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Subscribes a handler to NotifySelectionChangesComplete. A helper created here has only
		/// this one delegate field set. The remove accessors of the other events skip helpers whose
		/// field for their event is null, so they never touch this helper.
		/// </summary>
		public void add_NotifySelectionChangesComplete(IDdsSurfaceEventControl_NotifySelectionChangesCompleteEventHandler _delegate)
		{
			Monitor.Enter(this);
			try 
			{
				// Init is needed only on the first subscription, or on the first one after the
				// last remove set m_ConnectionPoint to null.
				if (m_ConnectionPoint==null)
					Init();

				int cookie;
				IDdsSurfaceEventControl_SinkHelper m_EventSink_Com2Interop = new IDdsSurfaceEventControl_SinkHelper();
				m_ConnectionPoint.Advise(m_EventSink_Com2Interop, out cookie);
				// Example: after two earlier subscriptions the list holds two helpers. This call
				// adds a third with its own cookie, and the COM source now holds three separate
				// connections from this provider.
				m_EventSink_Com2Interop.m_dwCookie = cookie;
				m_EventSink_Com2Interop.m_NotifySelectionChangesCompleteDelegate = _delegate;
				m_aEventSinkHelpers.Add(m_EventSink_Com2Interop);

			}
			finally 
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Unsubscribes a NotifySelectionChangesComplete handler. Helpers of other events are
		/// stepped over because their NotifySelectionChangesComplete field is null, which lets
		/// mixed subscriptions share the one list.
		/// </summary>
		public void remove_NotifySelectionChangesComplete(IDdsSurfaceEventControl_NotifySelectionChangesCompleteEventHandler _delegate)
		{
			Monitor.Enter(this);
			try
			{
				IDdsSurfaceEventControl_SinkHelper eventSink;
				int i;
				// Example: after three adds for different events the count is 3, and the loop
				// checks indices 0, 1 and 2 until this event's field matches or the indices run
				// out.
				int nEventSinkHelpers = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;

				for (i=0; i<nEventSinkHelpers; i++) 
				{
					eventSink = (IDdsSurfaceEventControl_SinkHelper)m_aEventSinkHelpers[i];

					// find the detail sink that has our delegate
					if (eventSink.m_NotifySelectionChangesCompleteDelegate != null && eventSink.m_NotifySelectionChangesCompleteDelegate.Equals(_delegate))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(eventSink.m_dwCookie);

						// if this sink helper was the only one, clean up
						if (nEventSinkHelpers==1) 
						{
							// ReleaseComObject drops the runtime wrapper's reference to the
							// connection point. m_ConnectionPoint is nulled right after, so no
							// later call uses the released wrapper.
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							// Nulling the list as well keeps both fields null or both set, which
							// the next add's Init relies on to rebuild them together.
							m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
			finally 
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Subscribes a DDS_Zoom handler by advising a new sink helper that carries it; from then
		/// on the COM source calls that helper.
		/// </summary>
		public void add_DDS_Zoom(IDdsSurfaceEventControl_DDS_ZoomEventHandler _delegate)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_ConnectionPoint==null)
					Init();

				int cookie;
				IDdsSurfaceEventControl_SinkHelper m_EventSink_Com2Interop = new IDdsSurfaceEventControl_SinkHelper();
				m_ConnectionPoint.Advise(m_EventSink_Com2Interop, out cookie);
				m_EventSink_Com2Interop.m_dwCookie = cookie;
				m_EventSink_Com2Interop.m_DDS_ZoomDelegate = _delegate;
				// The list holds the only reference this provider keeps to the helper, and
				// remove_DDS_Zoom needs that reference to recover the cookie.
				m_aEventSinkHelpers.Add(m_EventSink_Com2Interop);

			}
			finally 
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Worked case: the list is [A: DDS_Zoom d1, B: DDS_Drop d2, C: DDS_Zoom d1].
		/// remove_DDS_Zoom(d1) reads count 3, matches A at i=0, removes it, unadvises A's cookie
		/// and stops. C stays subscribed, so d1 still receives DDS_Zoom until it is removed again.
		/// </summary>
		public void remove_DDS_Zoom(IDdsSurfaceEventControl_DDS_ZoomEventHandler _delegate)
		{
			Monitor.Enter(this);
			try
			{
				IDdsSurfaceEventControl_SinkHelper eventSink;
				int i;
				int nEventSinkHelpers = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;

				for (i=0; i<nEventSinkHelpers; i++) 
				{
					eventSink = (IDdsSurfaceEventControl_SinkHelper)m_aEventSinkHelpers[i];

					// find the detail sink that has our delegate
					if (eventSink.m_DDS_ZoomDelegate != null && eventSink.m_DDS_ZoomDelegate.Equals(_delegate))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(eventSink.m_dwCookie);

						// if this sink helper was the only one, clean up
						if (nEventSinkHelpers==1) 
						{
							// With count 3 in the case above, this branch is not taken. It runs
							// only when the matched helper was the only entry.
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
			finally 
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Subscribes a NotifySelectionChange handler on the shared connection point. Unlike
		/// remove, this accessor never releases anything, so repeated adds only grow the list.
		/// </summary>
		public void add_NotifySelectionChange(IDdsSurfaceEventControl_NotifySelectionChangeEventHandler _delegate)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_ConnectionPoint==null)
					Init();

				int cookie;
				IDdsSurfaceEventControl_SinkHelper m_EventSink_Com2Interop = new IDdsSurfaceEventControl_SinkHelper();
				m_ConnectionPoint.Advise(m_EventSink_Com2Interop, out cookie);
				// The cookie and the delegate are both set after Advise returns, and the helper
				// enters the list only once both are in place.
				m_EventSink_Com2Interop.m_dwCookie = cookie;
				m_EventSink_Com2Interop.m_NotifySelectionChangeDelegate = _delegate;
				m_aEventSinkHelpers.Add(m_EventSink_Com2Interop);

			}
			finally 
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Unsubscribes one NotifySelectionChange handler. Example of the last-helper path: the
		/// list is [A: NotifySelectionChange d]. The count is 1, A matches at i=0 and is removed
		/// and unadvised, then the connection point is released and both fields become null.
		/// </summary>
		public void remove_NotifySelectionChange(IDdsSurfaceEventControl_NotifySelectionChangeEventHandler _delegate)
		{
			Monitor.Enter(this);
			try
			{
				IDdsSurfaceEventControl_SinkHelper eventSink;
				int i;
				// This null guard makes a remove before any add, or a second remove after full
				// cleanup, return without doing anything.
				int nEventSinkHelpers = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;

				for (i=0; i<nEventSinkHelpers; i++) 
				{
					eventSink = (IDdsSurfaceEventControl_SinkHelper)m_aEventSinkHelpers[i];

					// find the detail sink that has our delegate
					if (eventSink.m_NotifySelectionChangeDelegate != null && eventSink.m_NotifySelectionChangeDelegate.Equals(_delegate))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(eventSink.m_dwCookie);

						// if this sink helper was the only one, clean up
						if (nEventSinkHelpers==1) 
						{
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
			finally 
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Subscribes a DDS_NotifyStartControlPasting handler. Because the lock is taken on this
		/// object, outside code that also locks the provider instance waits on subscriptions, and
		/// subscriptions wait on it.
		/// </summary>
		public void add_DDS_NotifyStartControlPasting(IDdsSurfaceEventControl_DDS_NotifyStartControlPastingEventHandler _delegate)
		{
			Monitor.Enter(this);
			try 
			{
				// Initialization is decided by m_ConnectionPoint and not by the list; within this
				// class the two are always set and cleared together.
				if (m_ConnectionPoint==null)
					Init();

				int cookie;
				IDdsSurfaceEventControl_SinkHelper m_EventSink_Com2Interop = new IDdsSurfaceEventControl_SinkHelper();
				m_ConnectionPoint.Advise(m_EventSink_Com2Interop, out cookie);
				m_EventSink_Com2Interop.m_dwCookie = cookie;
				m_EventSink_Com2Interop.m_DDS_NotifyStartControlPastingDelegate = _delegate;
				m_aEventSinkHelpers.Add(m_EventSink_Com2Interop);

			}
			finally 
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Unsubscribes a DDS_NotifyStartControlPasting handler. Matching uses delegate equality,
		/// not reference identity, so passing an equivalent delegate works.
		/// </summary>
		public void remove_DDS_NotifyStartControlPasting(IDdsSurfaceEventControl_DDS_NotifyStartControlPastingEventHandler _delegate)
		{
			Monitor.Enter(this);
			try
			{
				IDdsSurfaceEventControl_SinkHelper eventSink;
				int i;
				int nEventSinkHelpers = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;

				for (i=0; i<nEventSinkHelpers; i++) 
				{
					eventSink = (IDdsSurfaceEventControl_SinkHelper)m_aEventSinkHelpers[i];

					// find the detail sink that has our delegate
					if (eventSink.m_DDS_NotifyStartControlPastingDelegate != null && eventSink.m_DDS_NotifyStartControlPastingDelegate.Equals(_delegate))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						// Unadvise uses the cookie that Advise returned for this helper and ends
						// only that one connection; other helpers keep theirs.
						m_ConnectionPoint.Unadvise(eventSink.m_dwCookie);

						// if this sink helper was the only one, clean up
						if (nEventSinkHelpers==1) 
						{
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
			finally 
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Subscribes a DDS_RequestControlPaste handler. Like every add here, it returns nothing
		/// and keeps no count per event, only the shared list of helpers.
		/// </summary>
		public void add_DDS_RequestControlPaste(IDdsSurfaceEventControl_DDS_RequestControlPasteEventHandler _delegate)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_ConnectionPoint==null)
					Init();

				int cookie;
				IDdsSurfaceEventControl_SinkHelper m_EventSink_Com2Interop = new IDdsSurfaceEventControl_SinkHelper();
				// If Init has just created the connection point, this is the first Advise that
				// point receives from this provider.
				m_ConnectionPoint.Advise(m_EventSink_Com2Interop, out cookie);
				m_EventSink_Com2Interop.m_dwCookie = cookie;
				m_EventSink_Com2Interop.m_DDS_RequestControlPasteDelegate = _delegate;
				m_aEventSinkHelpers.Add(m_EventSink_Com2Interop);

			}
			finally 
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Unsubscribes a DDS_RequestControlPaste handler. The loop ends on the first match, so
		/// each call removes zero or one helper.
		/// </summary>
		public void remove_DDS_RequestControlPaste(IDdsSurfaceEventControl_DDS_RequestControlPasteEventHandler _delegate)
		{
			Monitor.Enter(this);
			try
			{
				IDdsSurfaceEventControl_SinkHelper eventSink;
				int i;
				int nEventSinkHelpers = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;

				for (i=0; i<nEventSinkHelpers; i++) 
				{
					eventSink = (IDdsSurfaceEventControl_SinkHelper)m_aEventSinkHelpers[i];

					// find the detail sink that has our delegate
					if (eventSink.m_DDS_RequestControlPasteDelegate != null && eventSink.m_DDS_RequestControlPasteDelegate.Equals(_delegate))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(eventSink.m_dwCookie);

						// if this sink helper was the only one, clean up
						if (nEventSinkHelpers==1) 
						{
							// For the last helper, release happens only after Unadvise, so the
							// point is not released while a connection is still advised through
							// this provider.
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
			finally 
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Subscribes a DDS_NotifyEndControlPasting handler. The delegate is kept only in the
		/// helper's m_DDS_NotifyEndControlPastingDelegate field, which is also the field
		/// remove_DDS_NotifyEndControlPasting compares.
		/// </summary>
		public void add_DDS_NotifyEndControlPasting(IDdsSurfaceEventControl_DDS_NotifyEndControlPastingEventHandler _delegate)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_ConnectionPoint==null)
					Init();

				int cookie;
				IDdsSurfaceEventControl_SinkHelper m_EventSink_Com2Interop = new IDdsSurfaceEventControl_SinkHelper();
				m_ConnectionPoint.Advise(m_EventSink_Com2Interop, out cookie);
				m_EventSink_Com2Interop.m_dwCookie = cookie;
				m_EventSink_Com2Interop.m_DDS_NotifyEndControlPastingDelegate = _delegate;
				m_aEventSinkHelpers.Add(m_EventSink_Com2Interop);

			}
			finally 
			{
				// Exit runs in the finally block, so an exception from Init or Advise never leaves
				// the provider locked.
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Unsubscribes a DDS_NotifyEndControlPasting handler. The search runs from index 0 upward,
		/// so among duplicate subscriptions the oldest is removed first.
		/// </summary>
		public void remove_DDS_NotifyEndControlPasting(IDdsSurfaceEventControl_DDS_NotifyEndControlPastingEventHandler _delegate)
		{
			Monitor.Enter(this);
			try
			{
				IDdsSurfaceEventControl_SinkHelper eventSink;
				int i;
				int nEventSinkHelpers = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;

				for (i=0; i<nEventSinkHelpers; i++) 
				{
					// The cast expects every list entry to be a sink helper; only the add
					// accessors put items into the list, and each adds one.
					eventSink = (IDdsSurfaceEventControl_SinkHelper)m_aEventSinkHelpers[i];

					// find the detail sink that has our delegate
					if (eventSink.m_DDS_NotifyEndControlPastingDelegate != null && eventSink.m_DDS_NotifyEndControlPastingDelegate.Equals(_delegate))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(eventSink.m_dwCookie);

						// if this sink helper was the only one, clean up
						if (nEventSinkHelpers==1) 
						{
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
			finally 
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Subscribes a DDS_OverrideControlDrag handler. One helper serves one delegate of one
		/// event, so n subscriptions across any events mean n helpers and n COM connections.
		/// </summary>
		public void add_DDS_OverrideControlDrag(IDdsSurfaceEventControl_DDS_OverrideControlDragEventHandler _delegate)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_ConnectionPoint==null)
					Init();

				int cookie;
				IDdsSurfaceEventControl_SinkHelper m_EventSink_Com2Interop = new IDdsSurfaceEventControl_SinkHelper();
				m_ConnectionPoint.Advise(m_EventSink_Com2Interop, out cookie);
				m_EventSink_Com2Interop.m_dwCookie = cookie;
				m_EventSink_Com2Interop.m_DDS_OverrideControlDragDelegate = _delegate;
				m_aEventSinkHelpers.Add(m_EventSink_Com2Interop);

			}
			finally 
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Unsubscribes a DDS_OverrideControlDrag handler. Only this event's field is compared, so
		/// helpers created by other add accessors are never touched, even those holding the same
		/// delegate object.
		/// </summary>
		public void remove_DDS_OverrideControlDrag(IDdsSurfaceEventControl_DDS_OverrideControlDragEventHandler _delegate)
		{
			Monitor.Enter(this);
			try
			{
				IDdsSurfaceEventControl_SinkHelper eventSink;
				int i;
				int nEventSinkHelpers = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;

				for (i=0; i<nEventSinkHelpers; i++) 
				{
					eventSink = (IDdsSurfaceEventControl_SinkHelper)m_aEventSinkHelpers[i];

					// find the detail sink that has our delegate
					if (eventSink.m_DDS_OverrideControlDragDelegate != null && eventSink.m_DDS_OverrideControlDragDelegate.Equals(_delegate))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(eventSink.m_dwCookie);

						// if this sink helper was the only one, clean up
						if (nEventSinkHelpers==1) 
						{
							// After this, m_ConnectionPoint is null, so a later remove cannot
							// reach this release for the same wrapper; its list count reads as 0.
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
			finally 
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Subscribes a FormDoubleClick handler. The provider must have been built with a
		/// container, since on the first add Init calls FindConnectionPoint on it.
		/// </summary>
		public void add_FormDoubleClick(IDdsSurfaceEventControl_FormDoubleClickEventHandler _delegate)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_ConnectionPoint==null)
					Init();

				int cookie;
				IDdsSurfaceEventControl_SinkHelper m_EventSink_Com2Interop = new IDdsSurfaceEventControl_SinkHelper();
				m_ConnectionPoint.Advise(m_EventSink_Com2Interop, out cookie);
				m_EventSink_Com2Interop.m_dwCookie = cookie;
				m_EventSink_Com2Interop.m_FormDoubleClickDelegate = _delegate;
				m_aEventSinkHelpers.Add(m_EventSink_Com2Interop);

			}
			finally 
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Unsubscribes a FormDoubleClick handler. Worked case for a removal that is not the last:
		/// the list is [A: FormDoubleClick d, B: FormRightClick e]. The count is 2, A matches and
		/// is removed and unadvised, and the connection point and the list stay because the count
		/// was not 1.
		/// </summary>
		public void remove_FormDoubleClick(IDdsSurfaceEventControl_FormDoubleClickEventHandler _delegate)
		{
			Monitor.Enter(this);
			try
			{
				IDdsSurfaceEventControl_SinkHelper eventSink;
				int i;
				int nEventSinkHelpers = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;

				for (i=0; i<nEventSinkHelpers; i++) 
				{
					eventSink = (IDdsSurfaceEventControl_SinkHelper)m_aEventSinkHelpers[i];

					// find the detail sink that has our delegate
					if (eventSink.m_FormDoubleClickDelegate != null && eventSink.m_FormDoubleClickDelegate.Equals(_delegate))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(eventSink.m_dwCookie);

						// if this sink helper was the only one, clean up
						if (nEventSinkHelpers==1) 
						{
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
			finally 
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Subscribes a FormRightClickConnector handler. After it returns, the new helper is the
		/// last entry in the list.
		/// </summary>
		public void add_FormRightClickConnector(IDdsSurfaceEventControl_FormRightClickConnectorEventHandler _delegate)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_ConnectionPoint==null)
					Init();

				int cookie;
				IDdsSurfaceEventControl_SinkHelper m_EventSink_Com2Interop = new IDdsSurfaceEventControl_SinkHelper();
				m_ConnectionPoint.Advise(m_EventSink_Com2Interop, out cookie);
				m_EventSink_Com2Interop.m_dwCookie = cookie;
				m_EventSink_Com2Interop.m_FormRightClickConnectorDelegate = _delegate;
				m_aEventSinkHelpers.Add(m_EventSink_Com2Interop);

			}
			finally 
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Unsubscribes a FormRightClickConnector handler. The last-helper test uses the count read
		/// before RemoveAt, so a value of 1 there means the list is now empty.
		/// </summary>
		public void remove_FormRightClickConnector(IDdsSurfaceEventControl_FormRightClickConnectorEventHandler _delegate)
		{
			Monitor.Enter(this);
			try
			{
				IDdsSurfaceEventControl_SinkHelper eventSink;
				int i;
				int nEventSinkHelpers = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;

				for (i=0; i<nEventSinkHelpers; i++) 
				{
					eventSink = (IDdsSurfaceEventControl_SinkHelper)m_aEventSinkHelpers[i];

					// find the detail sink that has our delegate
					if (eventSink.m_FormRightClickConnectorDelegate != null && eventSink.m_FormRightClickConnectorDelegate.Equals(_delegate))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(eventSink.m_dwCookie);

						// if this sink helper was the only one, clean up
						if (nEventSinkHelpers==1) 
						{
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
			finally 
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Subscribes a FormRightClick handler. FormRightClick and FormRightClickConnector use
		/// separate helper fields, so the two events are added and removed independently.
		/// </summary>
		public void add_FormRightClick(IDdsSurfaceEventControl_FormRightClickEventHandler _delegate)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_ConnectionPoint==null)
					Init();

				int cookie;
				IDdsSurfaceEventControl_SinkHelper m_EventSink_Com2Interop = new IDdsSurfaceEventControl_SinkHelper();
				m_ConnectionPoint.Advise(m_EventSink_Com2Interop, out cookie);
				m_EventSink_Com2Interop.m_dwCookie = cookie;
				m_EventSink_Com2Interop.m_FormRightClickDelegate = _delegate;
				m_aEventSinkHelpers.Add(m_EventSink_Com2Interop);

			}
			finally 
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Unsubscribes a FormRightClick handler. Only m_FormRightClickDelegate is compared, so a
		/// FormRightClickConnector subscription with the same delegate is left alone.
		/// </summary>
		public void remove_FormRightClick(IDdsSurfaceEventControl_FormRightClickEventHandler _delegate)
		{
			Monitor.Enter(this);
			try
			{
				IDdsSurfaceEventControl_SinkHelper eventSink;
				int i;
				int nEventSinkHelpers = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;

				for (i=0; i<nEventSinkHelpers; i++) 
				{
					eventSink = (IDdsSurfaceEventControl_SinkHelper)m_aEventSinkHelpers[i];

					// find the detail sink that has our delegate
					if (eventSink.m_FormRightClickDelegate != null && eventSink.m_FormRightClickDelegate.Equals(_delegate))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(eventSink.m_dwCookie);

						// if this sink helper was the only one, clean up
						if (nEventSinkHelpers==1) 
						{
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
			finally 
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Subscribes a DDS_Drop handler, creating the connection point first if no helper
		/// currently exists.
		/// </summary>
		public void add_DDS_Drop(IDdsSurfaceEventControl_DDS_DropEventHandler _delegate)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_ConnectionPoint==null)
					Init();

				int cookie;
				IDdsSurfaceEventControl_SinkHelper m_EventSink_Com2Interop = new IDdsSurfaceEventControl_SinkHelper();
				m_ConnectionPoint.Advise(m_EventSink_Com2Interop, out cookie);
				m_EventSink_Com2Interop.m_dwCookie = cookie;
				m_EventSink_Com2Interop.m_DDS_DropDelegate = _delegate;
				m_aEventSinkHelpers.Add(m_EventSink_Com2Interop);

			}
			finally 
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Unsubscribes a DDS_Drop handler. If several DDS_Drop subscriptions hold equal delegates,
		/// each call removes one, so n adds need n removes.
		/// </summary>
		public void remove_DDS_Drop(IDdsSurfaceEventControl_DDS_DropEventHandler _delegate)
		{
			Monitor.Enter(this);
			try
			{
				IDdsSurfaceEventControl_SinkHelper eventSink;
				int i;
				int nEventSinkHelpers = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;

				for (i=0; i<nEventSinkHelpers; i++) 
				{
					eventSink = (IDdsSurfaceEventControl_SinkHelper)m_aEventSinkHelpers[i];

					// find the detail sink that has our delegate
					if (eventSink.m_DDS_DropDelegate != null && eventSink.m_DDS_DropDelegate.Equals(_delegate))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(eventSink.m_dwCookie);

						// if this sink helper was the only one, clean up
						if (nEventSinkHelpers==1) 
						{
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
			finally 
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Subscribes a DDS_DragLeave handler with its own helper and cookie, independent of any
		/// other DragLeave subscription.
		/// </summary>
		public void add_DDS_DragLeave(IDdsSurfaceEventControl_DDS_DragLeaveEventHandler _delegate)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_ConnectionPoint==null)
					Init();

				int cookie;
				IDdsSurfaceEventControl_SinkHelper m_EventSink_Com2Interop = new IDdsSurfaceEventControl_SinkHelper();
				m_ConnectionPoint.Advise(m_EventSink_Com2Interop, out cookie);
				m_EventSink_Com2Interop.m_dwCookie = cookie;
				m_EventSink_Com2Interop.m_DDS_DragLeaveDelegate = _delegate;
				m_aEventSinkHelpers.Add(m_EventSink_Com2Interop);

			}
			finally 
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Unsubscribes a DDS_DragLeave handler. If the lock is held, the caller blocks until the
		/// current add or remove finishes.
		/// </summary>
		public void remove_DDS_DragLeave(IDdsSurfaceEventControl_DDS_DragLeaveEventHandler _delegate)
		{
			Monitor.Enter(this);
			try
			{
				IDdsSurfaceEventControl_SinkHelper eventSink;
				int i;
				int nEventSinkHelpers = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;

				for (i=0; i<nEventSinkHelpers; i++) 
				{
					eventSink = (IDdsSurfaceEventControl_SinkHelper)m_aEventSinkHelpers[i];

					// find the detail sink that has our delegate
					if (eventSink.m_DDS_DragLeaveDelegate != null && eventSink.m_DDS_DragLeaveDelegate.Equals(_delegate))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(eventSink.m_dwCookie);

						// if this sink helper was the only one, clean up
						if (nEventSinkHelpers==1) 
						{
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
			finally 
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Subscribes a DDS_DragOver handler. Example: a first add on a fresh provider runs Init,
		/// advises helper H with cookie c and leaves the list as [H]; a matching
		/// remove_DDS_DragOver then sees count 1 and releases everything again.
		/// </summary>
		public void add_DDS_DragOver(IDdsSurfaceEventControl_DDS_DragOverEventHandler _delegate)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_ConnectionPoint==null)
					Init();

				int cookie;
				IDdsSurfaceEventControl_SinkHelper m_EventSink_Com2Interop = new IDdsSurfaceEventControl_SinkHelper();
				m_ConnectionPoint.Advise(m_EventSink_Com2Interop, out cookie);
				m_EventSink_Com2Interop.m_dwCookie = cookie;
				m_EventSink_Com2Interop.m_DDS_DragOverDelegate = _delegate;
				m_aEventSinkHelpers.Add(m_EventSink_Com2Interop);

			}
			finally 
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Unsubscribes a DDS_DragOver handler. When nothing matches, the loop runs to the old
		/// count and ends with no Unadvise and no release.
		/// </summary>
		public void remove_DDS_DragOver(IDdsSurfaceEventControl_DDS_DragOverEventHandler _delegate)
		{
			Monitor.Enter(this);
			try
			{
				IDdsSurfaceEventControl_SinkHelper eventSink;
				int i;
				int nEventSinkHelpers = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;

				for (i=0; i<nEventSinkHelpers; i++) 
				{
					eventSink = (IDdsSurfaceEventControl_SinkHelper)m_aEventSinkHelpers[i];

					// find the detail sink that has our delegate
					if (eventSink.m_DDS_DragOverDelegate != null && eventSink.m_DDS_DragOverDelegate.Equals(_delegate))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(eventSink.m_dwCookie);

						// if this sink helper was the only one, clean up
						if (nEventSinkHelpers==1) 
						{
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
			finally 
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Subscribes a DDS_DragEnter handler. Subscriptions from several threads are serialized by
		/// the instance lock, so the list never sees concurrent Add calls.
		/// </summary>
		public void add_DDS_DragEnter(IDdsSurfaceEventControl_DDS_DragEnterEventHandler _delegate)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_ConnectionPoint==null)
					Init();

				int cookie;
				IDdsSurfaceEventControl_SinkHelper m_EventSink_Com2Interop = new IDdsSurfaceEventControl_SinkHelper();
				m_ConnectionPoint.Advise(m_EventSink_Com2Interop, out cookie);
				m_EventSink_Com2Interop.m_dwCookie = cookie;
				m_EventSink_Com2Interop.m_DDS_DragEnterDelegate = _delegate;
				m_aEventSinkHelpers.Add(m_EventSink_Com2Interop);

			}
			finally 
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Unsubscribes a DDS_DragEnter handler. The lock also keeps the search and RemoveAt from
		/// overlapping an add that is growing the list.
		/// </summary>
		public void remove_DDS_DragEnter(IDdsSurfaceEventControl_DDS_DragEnterEventHandler _delegate)
		{
			Monitor.Enter(this);
			try
			{
				IDdsSurfaceEventControl_SinkHelper eventSink;
				int i;
				int nEventSinkHelpers = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;

				for (i=0; i<nEventSinkHelpers; i++) 
				{
					eventSink = (IDdsSurfaceEventControl_SinkHelper)m_aEventSinkHelpers[i];

					// find the detail sink that has our delegate
					if (eventSink.m_DDS_DragEnterDelegate != null && eventSink.m_DDS_DragEnterDelegate.Equals(_delegate))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(eventSink.m_dwCookie);

						// if this sink helper was the only one, clean up
						if (nEventSinkHelpers==1) 
						{
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
			finally 
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Subscribes a RequestControlMove handler. Nothing checks for an existing equal
		/// subscription, so each call yields a new connection.
		/// </summary>
		public void add_RequestControlMove(IDdsSurfaceEventControl_RequestControlMoveEventHandler _delegate)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_ConnectionPoint==null)
					Init();

				int cookie;
				IDdsSurfaceEventControl_SinkHelper m_EventSink_Com2Interop = new IDdsSurfaceEventControl_SinkHelper();
				m_ConnectionPoint.Advise(m_EventSink_Com2Interop, out cookie);
				m_EventSink_Com2Interop.m_dwCookie = cookie;
				m_EventSink_Com2Interop.m_RequestControlMoveDelegate = _delegate;
				m_aEventSinkHelpers.Add(m_EventSink_Com2Interop);

			}
			finally 
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Unsubscribes a RequestControlMove handler. Indices shift down after RemoveAt, which has
		/// no effect here because the loop stops right after the first removal.
		/// </summary>
		public void remove_RequestControlMove(IDdsSurfaceEventControl_RequestControlMoveEventHandler _delegate)
		{
			Monitor.Enter(this);
			try
			{
				IDdsSurfaceEventControl_SinkHelper eventSink;
				int i;
				int nEventSinkHelpers = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;

				for (i=0; i<nEventSinkHelpers; i++) 
				{
					eventSink = (IDdsSurfaceEventControl_SinkHelper)m_aEventSinkHelpers[i];

					// find the detail sink that has our delegate
					if (eventSink.m_RequestControlMoveDelegate != null && eventSink.m_RequestControlMoveDelegate.Equals(_delegate))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(eventSink.m_dwCookie);

						// if this sink helper was the only one, clean up
						if (nEventSinkHelpers==1) 
						{
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
			finally 
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Subscribes a RequestDrop handler by wrapping it in a new sink helper advised on the
		/// shared point.
		/// </summary>
		public void add_RequestDrop(IDdsSurfaceEventControl_RequestDropEventHandler _delegate)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_ConnectionPoint==null)
					Init();

				int cookie;
				IDdsSurfaceEventControl_SinkHelper m_EventSink_Com2Interop = new IDdsSurfaceEventControl_SinkHelper();
				m_ConnectionPoint.Advise(m_EventSink_Com2Interop, out cookie);
				m_EventSink_Com2Interop.m_dwCookie = cookie;
				m_EventSink_Com2Interop.m_RequestDropDelegate = _delegate;
				m_aEventSinkHelpers.Add(m_EventSink_Com2Interop);

			}
			finally 
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Unsubscribes a RequestDrop handler. Example: the list is [A: RequestDrop d1, B:
		/// RequestDrop d2]. remove_RequestDrop(d2) skips A at i=0 because d1 does not equal d2,
		/// matches B at i=1, and leaves [A] with the connection point kept.
		/// </summary>
		public void remove_RequestDrop(IDdsSurfaceEventControl_RequestDropEventHandler _delegate)
		{
			Monitor.Enter(this);
			try
			{
				IDdsSurfaceEventControl_SinkHelper eventSink;
				int i;
				int nEventSinkHelpers = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;

				for (i=0; i<nEventSinkHelpers; i++) 
				{
					eventSink = (IDdsSurfaceEventControl_SinkHelper)m_aEventSinkHelpers[i];

					// find the detail sink that has our delegate
					if (eventSink.m_RequestDropDelegate != null && eventSink.m_RequestDropDelegate.Equals(_delegate))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(eventSink.m_dwCookie);

						// if this sink helper was the only one, clean up
						if (nEventSinkHelpers==1) 
						{
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
			finally 
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Subscribes a RequestGroupDeleted handler. The helper is stored only after its cookie is
		/// known, so every listed helper can be unadvised.
		/// </summary>
		public void add_RequestGroupDeleted(IDdsSurfaceEventControl_RequestGroupDeletedEventHandler _delegate)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_ConnectionPoint==null)
					Init();

				int cookie;
				IDdsSurfaceEventControl_SinkHelper m_EventSink_Com2Interop = new IDdsSurfaceEventControl_SinkHelper();
				m_ConnectionPoint.Advise(m_EventSink_Com2Interop, out cookie);
				m_EventSink_Com2Interop.m_dwCookie = cookie;
				m_EventSink_Com2Interop.m_RequestGroupDeletedDelegate = _delegate;
				m_aEventSinkHelpers.Add(m_EventSink_Com2Interop);

			}
			finally 
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Unsubscribes a RequestGroupDeleted handler. The helper is dropped from the list here,
		/// and this provider keeps no other reference to it.
		/// </summary>
		public void remove_RequestGroupDeleted(IDdsSurfaceEventControl_RequestGroupDeletedEventHandler _delegate)
		{
			Monitor.Enter(this);
			try
			{
				IDdsSurfaceEventControl_SinkHelper eventSink;
				int i;
				int nEventSinkHelpers = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;

				for (i=0; i<nEventSinkHelpers; i++) 
				{
					eventSink = (IDdsSurfaceEventControl_SinkHelper)m_aEventSinkHelpers[i];

					// find the detail sink that has our delegate
					if (eventSink.m_RequestGroupDeletedDelegate != null && eventSink.m_RequestGroupDeletedDelegate.Equals(_delegate))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(eventSink.m_dwCookie);

						// if this sink helper was the only one, clean up
						if (nEventSinkHelpers==1) 
						{
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
			finally 
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Subscribes a NotifyGroupDeleted handler. RequestGroupDeleted and NotifyGroupDeleted use
		/// separate helper fields and separate helpers.
		/// </summary>
		public void add_NotifyGroupDeleted(IDdsSurfaceEventControl_NotifyGroupDeletedEventHandler _delegate)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_ConnectionPoint==null)
					Init();

				int cookie;
				IDdsSurfaceEventControl_SinkHelper m_EventSink_Com2Interop = new IDdsSurfaceEventControl_SinkHelper();
				m_ConnectionPoint.Advise(m_EventSink_Com2Interop, out cookie);
				m_EventSink_Com2Interop.m_dwCookie = cookie;
				m_EventSink_Com2Interop.m_NotifyGroupDeletedDelegate = _delegate;
				m_aEventSinkHelpers.Add(m_EventSink_Com2Interop);

			}
			finally 
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Unsubscribes a NotifyGroupDeleted handler. It ends that one connection by cookie and, if
		/// this was the only helper, releases the connection point as well.
		/// </summary>
		public void remove_NotifyGroupDeleted(IDdsSurfaceEventControl_NotifyGroupDeletedEventHandler _delegate)
		{
			Monitor.Enter(this);
			try
			{
				IDdsSurfaceEventControl_SinkHelper eventSink;
				int i;
				int nEventSinkHelpers = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;

				for (i=0; i<nEventSinkHelpers; i++) 
				{
					eventSink = (IDdsSurfaceEventControl_SinkHelper)m_aEventSinkHelpers[i];

					// find the detail sink that has our delegate
					if (eventSink.m_NotifyGroupDeletedDelegate != null && eventSink.m_NotifyGroupDeletedDelegate.Equals(_delegate))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(eventSink.m_dwCookie);

						// if this sink helper was the only one, clean up
						if (nEventSinkHelpers==1) 
						{
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
			finally 
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Subscribes a NotifyControlDeleted handler. Its helper sits in the same list as every
		/// other event's helpers and is told apart only by which delegate field is set.
		/// </summary>
		public void add_NotifyControlDeleted(IDdsSurfaceEventControl_NotifyControlDeletedEventHandler _delegate)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_ConnectionPoint==null)
					Init();

				int cookie;
				IDdsSurfaceEventControl_SinkHelper m_EventSink_Com2Interop = new IDdsSurfaceEventControl_SinkHelper();
				m_ConnectionPoint.Advise(m_EventSink_Com2Interop, out cookie);
				m_EventSink_Com2Interop.m_dwCookie = cookie;
				m_EventSink_Com2Interop.m_NotifyControlDeletedDelegate = _delegate;
				m_aEventSinkHelpers.Add(m_EventSink_Com2Interop);

			}
			finally 
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Unsubscribes a NotifyControlDeleted handler. A delegate that matches only a
		/// NotifyControlCreated or RequestControlDeleted subscription is not removed here.
		/// </summary>
		public void remove_NotifyControlDeleted(IDdsSurfaceEventControl_NotifyControlDeletedEventHandler _delegate)
		{
			Monitor.Enter(this);
			try
			{
				IDdsSurfaceEventControl_SinkHelper eventSink;
				int i;
				int nEventSinkHelpers = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;

				for (i=0; i<nEventSinkHelpers; i++) 
				{
					eventSink = (IDdsSurfaceEventControl_SinkHelper)m_aEventSinkHelpers[i];

					// find the detail sink that has our delegate
					if (eventSink.m_NotifyControlDeletedDelegate != null && eventSink.m_NotifyControlDeletedDelegate.Equals(_delegate))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(eventSink.m_dwCookie);

						// if this sink helper was the only one, clean up
						if (nEventSinkHelpers==1) 
						{
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
			finally 
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Subscribes a RequestControlDeleted handler. Example: with one helper already listed for
		/// another event, Init is skipped and the list grows from 1 to 2 entries.
		/// </summary>
		public void add_RequestControlDeleted(IDdsSurfaceEventControl_RequestControlDeletedEventHandler _delegate)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_ConnectionPoint==null)
					Init();

				int cookie;
				IDdsSurfaceEventControl_SinkHelper m_EventSink_Com2Interop = new IDdsSurfaceEventControl_SinkHelper();
				m_ConnectionPoint.Advise(m_EventSink_Com2Interop, out cookie);
				m_EventSink_Com2Interop.m_dwCookie = cookie;
				m_EventSink_Com2Interop.m_RequestControlDeletedDelegate = _delegate;
				m_aEventSinkHelpers.Add(m_EventSink_Com2Interop);

			}
			finally 
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Unsubscribes a RequestControlDeleted handler. In the two-entry example the count read is
		/// 2, so after the match the connection point stays for the remaining helper.
		/// </summary>
		public void remove_RequestControlDeleted(IDdsSurfaceEventControl_RequestControlDeletedEventHandler _delegate)
		{
			Monitor.Enter(this);
			try
			{
				IDdsSurfaceEventControl_SinkHelper eventSink;
				int i;
				int nEventSinkHelpers = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;

				for (i=0; i<nEventSinkHelpers; i++) 
				{
					eventSink = (IDdsSurfaceEventControl_SinkHelper)m_aEventSinkHelpers[i];

					// find the detail sink that has our delegate
					if (eventSink.m_RequestControlDeletedDelegate != null && eventSink.m_RequestControlDeletedDelegate.Equals(_delegate))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(eventSink.m_dwCookie);

						// if this sink helper was the only one, clean up
						if (nEventSinkHelpers==1) 
						{
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
			finally 
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Subscribes a NotifyControlCreated handler on the lazily created connection point, adding
		/// one helper and one COM connection.
		/// </summary>
		public void add_NotifyControlCreated(IDdsSurfaceEventControl_NotifyControlCreatedEventHandler _delegate)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_ConnectionPoint==null)
					Init();

				int cookie;
				IDdsSurfaceEventControl_SinkHelper m_EventSink_Com2Interop = new IDdsSurfaceEventControl_SinkHelper();
				m_ConnectionPoint.Advise(m_EventSink_Com2Interop, out cookie);
				m_EventSink_Com2Interop.m_dwCookie = cookie;
				m_EventSink_Com2Interop.m_NotifyControlCreatedDelegate = _delegate;
				m_aEventSinkHelpers.Add(m_EventSink_Com2Interop);

			}
			finally 
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Unsubscribes a NotifyControlCreated handler. After a full cleanup here, the provider is
		/// back in the state the constructor left it in, holding only the container.
		/// </summary>
		public void remove_NotifyControlCreated(IDdsSurfaceEventControl_NotifyControlCreatedEventHandler _delegate)
		{
			Monitor.Enter(this);
			try
			{
				IDdsSurfaceEventControl_SinkHelper eventSink;
				int i;
				int nEventSinkHelpers = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;

				for (i=0; i<nEventSinkHelpers; i++) 
				{
					eventSink = (IDdsSurfaceEventControl_SinkHelper)m_aEventSinkHelpers[i];

					// find the detail sink that has our delegate
					if (eventSink.m_NotifyControlCreatedDelegate != null && eventSink.m_NotifyControlCreatedDelegate.Equals(_delegate))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(eventSink.m_dwCookie);

						// if this sink helper was the only one, clean up
						if (nEventSinkHelpers==1) 
						{
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
			finally 
			{
				Monitor.Exit(this);
			}
		}


		/// <summary>
		/// Stores the container cast to UCOMIConnectionPointContainer; an object that does not
		/// implement it fails here with InvalidCastException. No connection point is looked up and
		/// nothing is advised until the first add accessor runs.
		/// </summary>
		public IDdsSurfaceEventControl_EventProvider(System.Object container)
		{
			m_ConnectionPointContainer = (UCOMIConnectionPointContainer)container;
		}




        /// <summary>
        /// Invokes, through reflection, the non-public instance method named Finalize on this
        /// object, then calls GC.SuppressFinalize so the garbage collector does not run the
        /// finalizer again later. Dispose takes no lock and does not touch the helper list or the
        /// connection point directly.
        /// </summary>
        public void Dispose() 
        {
            GetType().GetMethod("Finalize", BindingFlags.NonPublic | BindingFlags.Instance).Invoke(this, null);
			GC.SuppressFinalize(this);
        }
	}
}
