/*
 * Turns the events of a COM connection point into .NET add and remove accessors. Each add finds
 * the connection point through the container given to the constructor, doing so lazily on first
 * use. It then advises a new sink helper that carries only that one handler's delegate, stores the
 * returned cookie on the helper and keeps the helper in a shared list. Each remove looks through
 * that list for the first helper whose delegate for the same event equals the handler, unadvises
 * it by its cookie and drops it. When that helper was the only one left, the connection point is
 * released and both fields go back to null, so the next add starts from scratch. Every accessor
 * locks on the instance, so adds and removes on different events are serialized against the same
 * shared state.
 */
namespace BradeVio
{
	using System;
	using System.Runtime.InteropServices;
	using System.Collections;
	internal sealed partial class ICallNotifyEx_EventProvider : ICallNotifyEx_Event , IDisposable
	{
		/// <summary>
		/// Set once by the constructor and never cleared; Init relies on it to look up the
		/// connection point again after a full teardown.
		/// </summary>
		private UCOMIConnectionPointContainer m_ConnectionPointContainer;
		/// <summary>
		/// One entry per successful add, across all event kinds, in the order they were added. It
		/// is null before the first add and again after the last helper is removed, which is why
		/// every remove checks for null before reading Count.
		/// </summary>
		private ArrayList m_aEventSinkHelpers;
		/// <summary>
		/// Null means there is no live subscription. Every add tests this to decide whether Init
		/// must run, and a remove that takes out the sole helper releases the connection point and
		/// sets this back to null.
		/// </summary>
		private UCOMIConnectionPoint m_ConnectionPoint;

		/// <summary>
		/// Runs only while m_ConnectionPoint is null, which is always inside an add that already
		/// holds the instance lock. It also replaces the helper list with a new empty one. That is
		/// only harmless because the list is null whenever the connection point is null.
		/// </summary>
		private void Init()
		{
			UCOMIConnectionPoint tmp;
			// The interface id of the outgoing event interface, built from a fixed 16-byte array.
			// It must match what the COM server exposes, or the lookup below cannot find the
			// connection point.
			Guid guid = new Guid(new byte[] 
				{177,124,250,152,114,248,233,77,167,105,193,146,98,135,223,231});
			// The interop method has no return value, so a failing result comes back as an
			// exception. In that case m_ConnectionPoint stays null and the next add tries the
			// lookup again.
			m_ConnectionPointContainer.FindConnectionPoint(ref guid,out tmp);
			m_ConnectionPoint = tmp;

			// Created only after the lookup succeeds, so a failed Init leaves both fields null
			// together.
			m_aEventSinkHelpers = new ArrayList();
		}

		/// <summary>
		/// Subscribes one RemoteAlerting handler. Adding the same handler twice creates two
		/// helpers, each with its own cookie, and each later remove takes out only one of them.
		/// </summary>
		public void add_RemoteAlerting(ICallNotifyEx_RemoteAlertingEventHandler handler)
		{
			// Held across Init, Advise and the list update, so a concurrent remove cannot release
			// the connection point between the null check and the Advise.
			lock(this)
			{
				// Only the first add on a fresh or fully torn-down provider pays for the lookup.
				// Later adds, whatever their event, reuse the same connection point.
				if (m_ConnectionPoint==null)
					Init();
				// A new helper per handler, not one shared sink, so each subscription gets its own
				// cookie and can be unadvised without affecting the others.
				ICallNotifyEx_SinkHelper helper = new ICallNotifyEx_SinkHelper();
				int cookie;
				// If Advise throws, the helper never reaches the list, so no remove can later try
				// to unadvise a cookie that was never issued.
				m_ConnectionPoint.Advise(helper,out cookie);
				// The cookie is kept on the helper because the matching remove has no other way to
				// tell the connection point which advise to undo.
				helper.m_dwCookie = cookie;
				helper.m_RemoteAlertingDelegate = handler;
				// The list position is what remove scans. For example, after adds for CallAnswered
				// and then CallAlerting, the list is [CallAnswered helper, CallAlerting helper].
				m_aEventSinkHelpers.Add(helper);
			}
		}

		/// <summary>
		/// Unsubscribes one RemoteAlerting handler. If the handler was never added, or the list is
		/// null, the loop finds nothing and the call does nothing.
		/// </summary>
		public void remove_RemoteAlerting(ICallNotifyEx_RemoteAlertingEventHandler handler)
		{
			lock(this)
			{
				// The count is read once, before any removal. The loop breaks right after it
				// removes an entry, so the shrinking list never gets indexed past its end.
				int size = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
				for (int i=0;i<size;i++)
				{
					ICallNotifyEx_SinkHelper helper = (ICallNotifyEx_SinkHelper)m_aEventSinkHelpers[i];
					// Helpers created for other events leave this delegate null and are skipped.
					// Delegate Equals matches on the same target and method, so a new delegate
					// wrapping the same method on the same object still matches.
					if ((helper.m_RemoteAlertingDelegate!=null)&&(helper.m_RemoteAlertingDelegate.Equals(handler)))
					{
						// The helper is dropped from the list before Unadvise. If Unadvise throws,
						// the entry is already gone, and a repeated remove will not find it again.
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(helper.m_dwCookie);
						// Compares the count taken before RemoveAt, so this is true only when the
						// removed helper was the sole entry, whatever event it served. For the
						// list [CallAnswered A, CallAlerting B], removing B sees size 2 and keeps
						// the connection point. Removing A afterwards sees size 1 and tears it
						// down.
						if (size==1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							// Goes back to the same state as before any add, so the next add runs
							// Init again and the null check above makes further removes do
							// nothing.
							m_aEventSinkHelpers = null;
						}
						// Stops at the first match, so a handler added twice needs two removes.
						break;
					}
				}
			}
		}

		/// <summary>
		/// Same advise-per-handler path as the other adds, storing the handler in the
		/// FlashCallInComing slot of the new helper.
		/// </summary>
		public void add_FlashCallInComing(ICallNotifyEx_FlashCallInComingEventHandler handler)
		{
			lock(this)
			{
				if (m_ConnectionPoint==null)
					Init();
				ICallNotifyEx_SinkHelper helper = new ICallNotifyEx_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(helper,out cookie);
				helper.m_dwCookie = cookie;
				helper.m_FlashCallInComingDelegate = handler;
				m_aEventSinkHelpers.Add(helper);
			}
		}

		/// <summary>
		/// Matches only helpers whose FlashCallInComing delegate equals the handler. A lone
		/// remaining helper for this event triggers the full release.
		/// </summary>
		public void remove_FlashCallInComing(ICallNotifyEx_FlashCallInComingEventHandler handler)
		{
			lock(this)
			{
				int size = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
				for (int i=0;i<size;i++)
				{
					ICallNotifyEx_SinkHelper helper = (ICallNotifyEx_SinkHelper)m_aEventSinkHelpers[i];
					if ((helper.m_FlashCallInComingDelegate!=null)&&(helper.m_FlashCallInComingDelegate.Equals(handler)))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(helper.m_dwCookie);
						if (size==1)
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

		/// <summary>
		/// Subscribes a FlashCallCreating handler through its own helper and cookie, running Init
		/// first if nothing is subscribed yet.
		/// </summary>
		public void add_FlashCallCreating(ICallNotifyEx_FlashCallCreatingEventHandler handler)
		{
			lock(this)
			{
				if (m_ConnectionPoint==null)
					Init();
				ICallNotifyEx_SinkHelper helper = new ICallNotifyEx_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(helper,out cookie);
				helper.m_dwCookie = cookie;
				helper.m_FlashCallCreatingDelegate = handler;
				m_aEventSinkHelpers.Add(helper);
			}
		}

		/// <summary>
		/// For example, with the list [FlashCallCreating X], removing X gives size 1. The entry is
		/// removed, its cookie unadvised, and the connection point released.
		/// </summary>
		public void remove_FlashCallCreating(ICallNotifyEx_FlashCallCreatingEventHandler handler)
		{
			lock(this)
			{
				int size = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
				for (int i=0;i<size;i++)
				{
					ICallNotifyEx_SinkHelper helper = (ICallNotifyEx_SinkHelper)m_aEventSinkHelpers[i];
					if ((helper.m_FlashCallCreatingDelegate!=null)&&(helper.m_FlashCallCreatingDelegate.Equals(handler)))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(helper.m_dwCookie);
						if (size==1)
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

		/// <summary>
		/// Subscribes a DTMFSendingStarted handler. Every other delegate slot on the new helper
		/// stays unset.
		/// </summary>
		public void add_DTMFSendingStarted(ICallNotifyEx_DTMFSendingStartedEventHandler handler)
		{
			lock(this)
			{
				if (m_ConnectionPoint==null)
					Init();
				ICallNotifyEx_SinkHelper helper = new ICallNotifyEx_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(helper,out cookie);
				helper.m_dwCookie = cookie;
				helper.m_DTMFSendingStartedDelegate = handler;
				m_aEventSinkHelpers.Add(helper);
			}
		}

		/// <summary>
		/// Unsubscribes a DTMFSendingStarted handler by delegate equality and undoes exactly the
		/// advise recorded in that helper's cookie.
		/// </summary>
		public void remove_DTMFSendingStarted(ICallNotifyEx_DTMFSendingStartedEventHandler handler)
		{
			lock(this)
			{
				int size = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
				for (int i=0;i<size;i++)
				{
					ICallNotifyEx_SinkHelper helper = (ICallNotifyEx_SinkHelper)m_aEventSinkHelpers[i];
					if ((helper.m_DTMFSendingStartedDelegate!=null)&&(helper.m_DTMFSendingStartedDelegate.Equals(handler)))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(helper.m_dwCookie);
						if (size==1)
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

		/// <summary>
		/// Subscribes a DTMFDigitInd handler through the lazily obtained connection point.
		/// </summary>
		public void add_DTMFDigitInd(ICallNotifyEx_DTMFDigitIndEventHandler handler)
		{
			lock(this)
			{
				if (m_ConnectionPoint==null)
					Init();
				ICallNotifyEx_SinkHelper helper = new ICallNotifyEx_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(helper,out cookie);
				helper.m_dwCookie = cookie;
				helper.m_DTMFDigitIndDelegate = handler;
				m_aEventSinkHelpers.Add(helper);
			}
		}

		/// <summary>
		/// Removing a DTMFDigitInd handler that was never added leaves the list and the connection
		/// point untouched.
		/// </summary>
		public void remove_DTMFDigitInd(ICallNotifyEx_DTMFDigitIndEventHandler handler)
		{
			lock(this)
			{
				int size = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
				for (int i=0;i<size;i++)
				{
					ICallNotifyEx_SinkHelper helper = (ICallNotifyEx_SinkHelper)m_aEventSinkHelpers[i];
					if ((helper.m_DTMFDigitIndDelegate!=null)&&(helper.m_DTMFDigitIndDelegate.Equals(handler)))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(helper.m_dwCookie);
						if (size==1)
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

		/// <summary>
		/// Subscribes a CallTerminatedInd handler. Each call adds one list entry and one advise on
		/// the connection point.
		/// </summary>
		public void add_CallTerminatedInd(ICallNotifyEx_CallTerminatedIndEventHandler handler)
		{
			lock(this)
			{
				if (m_ConnectionPoint==null)
					Init();
				ICallNotifyEx_SinkHelper helper = new ICallNotifyEx_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(helper,out cookie);
				helper.m_dwCookie = cookie;
				helper.m_CallTerminatedIndDelegate = handler;
				m_aEventSinkHelpers.Add(helper);
			}
		}

		/// <summary>
		/// Unsubscribes the first matching CallTerminatedInd helper. Release happens only if it was
		/// the only helper in the list.
		/// </summary>
		public void remove_CallTerminatedInd(ICallNotifyEx_CallTerminatedIndEventHandler handler)
		{
			lock(this)
			{
				int size = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
				for (int i=0;i<size;i++)
				{
					ICallNotifyEx_SinkHelper helper = (ICallNotifyEx_SinkHelper)m_aEventSinkHelpers[i];
					if ((helper.m_CallTerminatedIndDelegate!=null)&&(helper.m_CallTerminatedIndDelegate.Equals(handler)))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(helper.m_dwCookie);
						if (size==1)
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

		/// <summary>
		/// Subscribes a CallWaitingInd handler under the instance lock.
		/// </summary>
		public void add_CallWaitingInd(ICallNotifyEx_CallWaitingIndEventHandler handler)
		{
			lock(this)
			{
				if (m_ConnectionPoint==null)
					Init();
				ICallNotifyEx_SinkHelper helper = new ICallNotifyEx_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(helper,out cookie);
				helper.m_dwCookie = cookie;
				helper.m_CallWaitingIndDelegate = handler;
				m_aEventSinkHelpers.Add(helper);
			}
		}

		/// <summary>
		/// Unsubscribes a CallWaitingInd handler. Helpers for other events sitting earlier in the
		/// list are passed over because their CallWaitingInd slot is null.
		/// </summary>
		public void remove_CallWaitingInd(ICallNotifyEx_CallWaitingIndEventHandler handler)
		{
			lock(this)
			{
				int size = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
				for (int i=0;i<size;i++)
				{
					ICallNotifyEx_SinkHelper helper = (ICallNotifyEx_SinkHelper)m_aEventSinkHelpers[i];
					if ((helper.m_CallWaitingIndDelegate!=null)&&(helper.m_CallWaitingIndDelegate.Equals(handler)))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(helper.m_dwCookie);
						if (size==1)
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

		/// <summary>
		/// Subscribes a CallUIAlerting handler with its own cookie.
		/// </summary>
		public void add_CallUIAlerting(ICallNotifyEx_CallUIAlertingEventHandler handler)
		{
			lock(this)
			{
				if (m_ConnectionPoint==null)
					Init();
				ICallNotifyEx_SinkHelper helper = new ICallNotifyEx_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(helper,out cookie);
				helper.m_dwCookie = cookie;
				helper.m_CallUIAlertingDelegate = handler;
				m_aEventSinkHelpers.Add(helper);
			}
		}

		/// <summary>
		/// Unsubscribes a CallUIAlerting handler. After a full release, calling this again is a
		/// no-op, because the list is null and size is 0.
		/// </summary>
		public void remove_CallUIAlerting(ICallNotifyEx_CallUIAlertingEventHandler handler)
		{
			lock(this)
			{
				int size = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
				for (int i=0;i<size;i++)
				{
					ICallNotifyEx_SinkHelper helper = (ICallNotifyEx_SinkHelper)m_aEventSinkHelpers[i];
					if ((helper.m_CallUIAlertingDelegate!=null)&&(helper.m_CallUIAlertingDelegate.Equals(handler)))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(helper.m_dwCookie);
						if (size==1)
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

		/// <summary>
		/// Subscribes a CallStatusInd handler through a new helper.
		/// </summary>
		public void add_CallStatusInd(ICallNotifyEx_CallStatusIndEventHandler handler)
		{
			lock(this)
			{
				if (m_ConnectionPoint==null)
					Init();
				ICallNotifyEx_SinkHelper helper = new ICallNotifyEx_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(helper,out cookie);
				helper.m_dwCookie = cookie;
				helper.m_CallStatusIndDelegate = handler;
				m_aEventSinkHelpers.Add(helper);
			}
		}

		/// <summary>
		/// Unsubscribes a CallStatusInd handler, removing at most one helper per call.
		/// </summary>
		public void remove_CallStatusInd(ICallNotifyEx_CallStatusIndEventHandler handler)
		{
			lock(this)
			{
				int size = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
				for (int i=0;i<size;i++)
				{
					ICallNotifyEx_SinkHelper helper = (ICallNotifyEx_SinkHelper)m_aEventSinkHelpers[i];
					if ((helper.m_CallStatusIndDelegate!=null)&&(helper.m_CallStatusIndDelegate.Equals(handler)))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(helper.m_dwCookie);
						if (size==1)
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

		/// <summary>
		/// Subscribes a CallServerStatusInd handler, running Init first only if the connection
		/// point is null.
		/// </summary>
		public void add_CallServerStatusInd(ICallNotifyEx_CallServerStatusIndEventHandler handler)
		{
			lock(this)
			{
				if (m_ConnectionPoint==null)
					Init();
				ICallNotifyEx_SinkHelper helper = new ICallNotifyEx_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(helper,out cookie);
				helper.m_dwCookie = cookie;
				helper.m_CallServerStatusIndDelegate = handler;
				m_aEventSinkHelpers.Add(helper);
			}
		}

		/// <summary>
		/// Unsubscribes a CallServerStatusInd handler. The list entry is dropped before the cookie
		/// is unadvised.
		/// </summary>
		public void remove_CallServerStatusInd(ICallNotifyEx_CallServerStatusIndEventHandler handler)
		{
			lock(this)
			{
				int size = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
				for (int i=0;i<size;i++)
				{
					ICallNotifyEx_SinkHelper helper = (ICallNotifyEx_SinkHelper)m_aEventSinkHelpers[i];
					if ((helper.m_CallServerStatusIndDelegate!=null)&&(helper.m_CallServerStatusIndDelegate.Equals(handler)))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(helper.m_dwCookie);
						if (size==1)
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

		/// <summary>
		/// Subscribes a CallReleased handler with its own advise and cookie.
		/// </summary>
		public void add_CallReleased(ICallNotifyEx_CallReleasedEventHandler handler)
		{
			lock(this)
			{
				if (m_ConnectionPoint==null)
					Init();
				ICallNotifyEx_SinkHelper helper = new ICallNotifyEx_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(helper,out cookie);
				helper.m_dwCookie = cookie;
				helper.m_CallReleasedDelegate = handler;
				m_aEventSinkHelpers.Add(helper);
			}
		}

		/// <summary>
		/// Unsubscribes a CallReleased handler. Release of the connection point depends only on the
		/// count before removal, not on which event's handlers remain.
		/// </summary>
		public void remove_CallReleased(ICallNotifyEx_CallReleasedEventHandler handler)
		{
			lock(this)
			{
				int size = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
				for (int i=0;i<size;i++)
				{
					ICallNotifyEx_SinkHelper helper = (ICallNotifyEx_SinkHelper)m_aEventSinkHelpers[i];
					if ((helper.m_CallReleasedDelegate!=null)&&(helper.m_CallReleasedDelegate.Equals(handler)))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(helper.m_dwCookie);
						if (size==1)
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

		/// <summary>
		/// Subscribes a CallPrivacyModeRequested handler.
		/// </summary>
		public void add_CallPrivacyModeRequested(ICallNotifyEx_CallPrivacyModeRequestedEventHandler handler)
		{
			lock(this)
			{
				if (m_ConnectionPoint==null)
					Init();
				ICallNotifyEx_SinkHelper helper = new ICallNotifyEx_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(helper,out cookie);
				helper.m_dwCookie = cookie;
				helper.m_CallPrivacyModeRequestedDelegate = handler;
				m_aEventSinkHelpers.Add(helper);
			}
		}

		/// <summary>
		/// Unsubscribes a CallPrivacyModeRequested handler by comparing its delegate with each
		/// helper's slot for this event.
		/// </summary>
		public void remove_CallPrivacyModeRequested(ICallNotifyEx_CallPrivacyModeRequestedEventHandler handler)
		{
			lock(this)
			{
				int size = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
				for (int i=0;i<size;i++)
				{
					ICallNotifyEx_SinkHelper helper = (ICallNotifyEx_SinkHelper)m_aEventSinkHelpers[i];
					if ((helper.m_CallPrivacyModeRequestedDelegate!=null)&&(helper.m_CallPrivacyModeRequestedDelegate.Equals(handler)))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(helper.m_dwCookie);
						if (size==1)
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

		/// <summary>
		/// Subscribes a CallPrivacyModeChanged handler through its own helper.
		/// </summary>
		public void add_CallPrivacyModeChanged(ICallNotifyEx_CallPrivacyModeChangedEventHandler handler)
		{
			lock(this)
			{
				if (m_ConnectionPoint==null)
					Init();
				ICallNotifyEx_SinkHelper helper = new ICallNotifyEx_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(helper,out cookie);
				helper.m_dwCookie = cookie;
				helper.m_CallPrivacyModeChangedDelegate = handler;
				m_aEventSinkHelpers.Add(helper);
			}
		}

		/// <summary>
		/// Unsubscribes a CallPrivacyModeChanged handler. A null or empty list means nothing is
		/// scanned.
		/// </summary>
		public void remove_CallPrivacyModeChanged(ICallNotifyEx_CallPrivacyModeChangedEventHandler handler)
		{
			lock(this)
			{
				int size = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
				for (int i=0;i<size;i++)
				{
					ICallNotifyEx_SinkHelper helper = (ICallNotifyEx_SinkHelper)m_aEventSinkHelpers[i];
					if ((helper.m_CallPrivacyModeChangedDelegate!=null)&&(helper.m_CallPrivacyModeChangedDelegate.Equals(handler)))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(helper.m_dwCookie);
						if (size==1)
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

		/// <summary>
		/// Subscribes a CallMtAlerting handler.
		/// </summary>
		public void add_CallMtAlerting(ICallNotifyEx_CallMtAlertingEventHandler handler)
		{
			lock(this)
			{
				if (m_ConnectionPoint==null)
					Init();
				ICallNotifyEx_SinkHelper helper = new ICallNotifyEx_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(helper,out cookie);
				helper.m_dwCookie = cookie;
				helper.m_CallMtAlertingDelegate = handler;
				m_aEventSinkHelpers.Add(helper);
			}
		}

		/// <summary>
		/// Unsubscribes a CallMtAlerting handler and unadvises that helper's cookie.
		/// </summary>
		public void remove_CallMtAlerting(ICallNotifyEx_CallMtAlertingEventHandler handler)
		{
			lock(this)
			{
				int size = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
				for (int i=0;i<size;i++)
				{
					ICallNotifyEx_SinkHelper helper = (ICallNotifyEx_SinkHelper)m_aEventSinkHelpers[i];
					if ((helper.m_CallMtAlertingDelegate!=null)&&(helper.m_CallMtAlertingDelegate.Equals(handler)))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(helper.m_dwCookie);
						if (size==1)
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

		/// <summary>
		/// Subscribes a CallModeSwitched handler using the same connection point as every other
		/// live subscription.
		/// </summary>
		public void add_CallModeSwitched(ICallNotifyEx_CallModeSwitchedEventHandler handler)
		{
			lock(this)
			{
				if (m_ConnectionPoint==null)
					Init();
				ICallNotifyEx_SinkHelper helper = new ICallNotifyEx_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(helper,out cookie);
				helper.m_dwCookie = cookie;
				helper.m_CallModeSwitchedDelegate = handler;
				m_aEventSinkHelpers.Add(helper);
			}
		}

		/// <summary>
		/// Unsubscribes a CallModeSwitched handler, breaking at the first match.
		/// </summary>
		public void remove_CallModeSwitched(ICallNotifyEx_CallModeSwitchedEventHandler handler)
		{
			lock(this)
			{
				int size = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
				for (int i=0;i<size;i++)
				{
					ICallNotifyEx_SinkHelper helper = (ICallNotifyEx_SinkHelper)m_aEventSinkHelpers[i];
					if ((helper.m_CallModeSwitchedDelegate!=null)&&(helper.m_CallModeSwitchedDelegate.Equals(handler)))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(helper.m_dwCookie);
						if (size==1)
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

		/// <summary>
		/// Subscribes a CallModeSet handler.
		/// </summary>
		public void add_CallModeSet(ICallNotifyEx_CallModeSetEventHandler handler)
		{
			lock(this)
			{
				if (m_ConnectionPoint==null)
					Init();
				ICallNotifyEx_SinkHelper helper = new ICallNotifyEx_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(helper,out cookie);
				helper.m_dwCookie = cookie;
				helper.m_CallModeSetDelegate = handler;
				m_aEventSinkHelpers.Add(helper);
			}
		}

		/// <summary>
		/// Unsubscribes a CallModeSet handler. Release happens only when this was the last helper
		/// of any kind.
		/// </summary>
		public void remove_CallModeSet(ICallNotifyEx_CallModeSetEventHandler handler)
		{
			lock(this)
			{
				int size = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
				for (int i=0;i<size;i++)
				{
					ICallNotifyEx_SinkHelper helper = (ICallNotifyEx_SinkHelper)m_aEventSinkHelpers[i];
					if ((helper.m_CallModeSetDelegate!=null)&&(helper.m_CallModeSetDelegate.Equals(handler)))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(helper.m_dwCookie);
						if (size==1)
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

		/// <summary>
		/// Subscribes a CallInComing handler, which is separate from the FlashCallInComing slot
		/// used by its own accessors.
		/// </summary>
		public void add_CallInComing(ICallNotifyEx_CallInComingEventHandler handler)
		{
			lock(this)
			{
				if (m_ConnectionPoint==null)
					Init();
				ICallNotifyEx_SinkHelper helper = new ICallNotifyEx_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(helper,out cookie);
				helper.m_dwCookie = cookie;
				helper.m_CallInComingDelegate = handler;
				m_aEventSinkHelpers.Add(helper);
			}
		}

		/// <summary>
		/// Unsubscribes a CallInComing handler. Helpers holding only a FlashCallInComing delegate
		/// never match here.
		/// </summary>
		public void remove_CallInComing(ICallNotifyEx_CallInComingEventHandler handler)
		{
			lock(this)
			{
				int size = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
				for (int i=0;i<size;i++)
				{
					ICallNotifyEx_SinkHelper helper = (ICallNotifyEx_SinkHelper)m_aEventSinkHelpers[i];
					if ((helper.m_CallInComingDelegate!=null)&&(helper.m_CallInComingDelegate.Equals(handler)))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(helper.m_dwCookie);
						if (size==1)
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

		/// <summary>
		/// Subscribes a CallGSMNotificationInd handler through a new helper and cookie.
		/// </summary>
		public void add_CallGSMNotificationInd(ICallNotifyEx_CallGSMNotificationIndEventHandler handler)
		{
			lock(this)
			{
				if (m_ConnectionPoint==null)
					Init();
				ICallNotifyEx_SinkHelper helper = new ICallNotifyEx_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(helper,out cookie);
				helper.m_dwCookie = cookie;
				helper.m_CallGSMNotificationIndDelegate = handler;
				m_aEventSinkHelpers.Add(helper);
			}
		}

		/// <summary>
		/// Unsubscribes a CallGSMNotificationInd handler, undoing one advise.
		/// </summary>
		public void remove_CallGSMNotificationInd(ICallNotifyEx_CallGSMNotificationIndEventHandler handler)
		{
			lock(this)
			{
				int size = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
				for (int i=0;i<size;i++)
				{
					ICallNotifyEx_SinkHelper helper = (ICallNotifyEx_SinkHelper)m_aEventSinkHelpers[i];
					if ((helper.m_CallGSMNotificationIndDelegate!=null)&&(helper.m_CallGSMNotificationIndDelegate.Equals(handler)))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(helper.m_dwCookie);
						if (size==1)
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

		/// <summary>
		/// Subscribes a CallDTMFToneInd handler.
		/// </summary>
		public void add_CallDTMFToneInd(ICallNotifyEx_CallDTMFToneIndEventHandler handler)
		{
			lock(this)
			{
				if (m_ConnectionPoint==null)
					Init();
				ICallNotifyEx_SinkHelper helper = new ICallNotifyEx_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(helper,out cookie);
				helper.m_dwCookie = cookie;
				helper.m_CallDTMFToneIndDelegate = handler;
				m_aEventSinkHelpers.Add(helper);
			}
		}

		/// <summary>
		/// Unsubscribes a CallDTMFToneInd handler by delegate equality, leaving handlers for other
		/// DTMF events in place.
		/// </summary>
		public void remove_CallDTMFToneInd(ICallNotifyEx_CallDTMFToneIndEventHandler handler)
		{
			lock(this)
			{
				int size = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
				for (int i=0;i<size;i++)
				{
					ICallNotifyEx_SinkHelper helper = (ICallNotifyEx_SinkHelper)m_aEventSinkHelpers[i];
					if ((helper.m_CallDTMFToneIndDelegate!=null)&&(helper.m_CallDTMFToneIndDelegate.Equals(handler)))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(helper.m_dwCookie);
						if (size==1)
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

		/// <summary>
		/// Subscribes a CallDTMFStatusInd handler.
		/// </summary>
		public void add_CallDTMFStatusInd(ICallNotifyEx_CallDTMFStatusIndEventHandler handler)
		{
			lock(this)
			{
				if (m_ConnectionPoint==null)
					Init();
				ICallNotifyEx_SinkHelper helper = new ICallNotifyEx_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(helper,out cookie);
				helper.m_dwCookie = cookie;
				helper.m_CallDTMFStatusIndDelegate = handler;
				m_aEventSinkHelpers.Add(helper);
			}
		}

		/// <summary>
		/// Unsubscribes a CallDTMFStatusInd handler. If it was the sole helper, the connection
		/// point is released and the list cleared.
		/// </summary>
		public void remove_CallDTMFStatusInd(ICallNotifyEx_CallDTMFStatusIndEventHandler handler)
		{
			lock(this)
			{
				int size = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
				for (int i=0;i<size;i++)
				{
					ICallNotifyEx_SinkHelper helper = (ICallNotifyEx_SinkHelper)m_aEventSinkHelpers[i];
					if ((helper.m_CallDTMFStatusIndDelegate!=null)&&(helper.m_CallDTMFStatusIndDelegate.Equals(handler)))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(helper.m_dwCookie);
						if (size==1)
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

		/// <summary>
		/// Subscribes a CallCreating handler, which has its own slot, separate from
		/// FlashCallCreating.
		/// </summary>
		public void add_CallCreating(ICallNotifyEx_CallCreatingEventHandler handler)
		{
			lock(this)
			{
				if (m_ConnectionPoint==null)
					Init();
				ICallNotifyEx_SinkHelper helper = new ICallNotifyEx_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(helper,out cookie);
				helper.m_dwCookie = cookie;
				helper.m_CallCreatingDelegate = handler;
				m_aEventSinkHelpers.Add(helper);
			}
		}

		/// <summary>
		/// Unsubscribes a CallCreating handler. FlashCallCreating helpers are skipped because this
		/// slot is null on them.
		/// </summary>
		public void remove_CallCreating(ICallNotifyEx_CallCreatingEventHandler handler)
		{
			lock(this)
			{
				int size = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
				for (int i=0;i<size;i++)
				{
					ICallNotifyEx_SinkHelper helper = (ICallNotifyEx_SinkHelper)m_aEventSinkHelpers[i];
					if ((helper.m_CallCreatingDelegate!=null)&&(helper.m_CallCreatingDelegate.Equals(handler)))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(helper.m_dwCookie);
						if (size==1)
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

		/// <summary>
		/// Subscribes a CallControlInd handler with its own cookie.
		/// </summary>
		public void add_CallControlInd(ICallNotifyEx_CallControlIndEventHandler handler)
		{
			lock(this)
			{
				if (m_ConnectionPoint==null)
					Init();
				ICallNotifyEx_SinkHelper helper = new ICallNotifyEx_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(helper,out cookie);
				helper.m_dwCookie = cookie;
				helper.m_CallControlIndDelegate = handler;
				m_aEventSinkHelpers.Add(helper);
			}
		}

		/// <summary>
		/// Unsubscribes a CallControlInd handler, removing at most one helper.
		/// </summary>
		public void remove_CallControlInd(ICallNotifyEx_CallControlIndEventHandler handler)
		{
			lock(this)
			{
				int size = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
				for (int i=0;i<size;i++)
				{
					ICallNotifyEx_SinkHelper helper = (ICallNotifyEx_SinkHelper)m_aEventSinkHelpers[i];
					if ((helper.m_CallControlIndDelegate!=null)&&(helper.m_CallControlIndDelegate.Equals(handler)))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(helper.m_dwCookie);
						if (size==1)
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

		/// <summary>
		/// Subscribes a CallAnswered handler.
		/// </summary>
		public void add_CallAnswered(ICallNotifyEx_CallAnsweredEventHandler handler)
		{
			lock(this)
			{
				if (m_ConnectionPoint==null)
					Init();
				ICallNotifyEx_SinkHelper helper = new ICallNotifyEx_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(helper,out cookie);
				helper.m_dwCookie = cookie;
				helper.m_CallAnsweredDelegate = handler;
				m_aEventSinkHelpers.Add(helper);
			}
		}

		/// <summary>
		/// For example, with the list [CallAnswered A, CallAnswered A], one remove sees size 2 and
		/// takes out index 0 only. A second remove sees size 1 and also releases the connection
		/// point.
		/// </summary>
		public void remove_CallAnswered(ICallNotifyEx_CallAnsweredEventHandler handler)
		{
			lock(this)
			{
				int size = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
				for (int i=0;i<size;i++)
				{
					ICallNotifyEx_SinkHelper helper = (ICallNotifyEx_SinkHelper)m_aEventSinkHelpers[i];
					if ((helper.m_CallAnsweredDelegate!=null)&&(helper.m_CallAnsweredDelegate.Equals(handler)))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(helper.m_dwCookie);
						if (size==1)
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

		/// <summary>
		/// Subscribes a CallAlerting handler, which is separate from the RemoteAlerting,
		/// CallUIAlerting and CallMtAlerting slots.
		/// </summary>
		public void add_CallAlerting(ICallNotifyEx_CallAlertingEventHandler handler)
		{
			lock(this)
			{
				if (m_ConnectionPoint==null)
					Init();
				ICallNotifyEx_SinkHelper helper = new ICallNotifyEx_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(helper,out cookie);
				helper.m_dwCookie = cookie;
				helper.m_CallAlertingDelegate = handler;
				m_aEventSinkHelpers.Add(helper);
			}
		}

		/// <summary>
		/// Unsubscribes a CallAlerting handler. This is the same scan, unadvise and conditional
		/// release as every other remove.
		/// </summary>
		public void remove_CallAlerting(ICallNotifyEx_CallAlertingEventHandler handler)
		{
			lock(this)
			{
				int size = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
				for (int i=0;i<size;i++)
				{
					ICallNotifyEx_SinkHelper helper = (ICallNotifyEx_SinkHelper)m_aEventSinkHelpers[i];
					if ((helper.m_CallAlertingDelegate!=null)&&(helper.m_CallAlertingDelegate.Equals(handler)))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(helper.m_dwCookie);
						if (size==1)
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

		/// <summary>
		/// Only stores the container. No connection point is looked up until the first add, so
		/// constructing the provider does not touch the connection point.
		/// </summary>
		public ICallNotifyEx_EventProvider(Object connectionContainer)
		{
			// Casting to the COM interop interface throws InvalidCastException if the object does
			// not implement the connection point container.
			m_ConnectionPointContainer = (UCOMIConnectionPointContainer)connectionContainer;
		}

		/// <summary>
		/// Runs the finalization logic immediately under the caller's control rather than waiting
		/// for the garbage collector.
		/// </summary>
		public void Dispose()
		{
			Finalize();
			// Called after Finalize so the runtime does not run the finalizer a second time on an
			// object already cleaned up.
			GC.SuppressFinalize(this);
		}
	}
}
