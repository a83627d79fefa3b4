/*
 * Bridges COM connection-point events onto .NET delegate subscriptions for three event interfaces.
 * Each provider keeps the connection point container given to its constructor and, on the first
 * handler added, uses Init to look up the connection point for its interface IID. Every added
 * handler gets its own sink helper, advised separately, whose cookie is stored so the matching
 * remove can unadvise exactly that connection. All handlers of one provider share a single helper
 * list and connection point, which are released and reset when the last helper goes, so a later
 * add runs Init again.
 */
using System;
using System.Runtime.InteropServices;
namespace LDDATETIMELib
{
	internal sealed partial class _DLDTimeEvents_EventProvider : _DLDTimeEvents_Event, IDisposable
	{
		/// <summary>
		/// Set once by the constructor and kept for the provider's lifetime, so Init can be rerun
		/// after a full teardown.
		/// </summary>
		private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
		/// <summary>
		/// Holds every sink helper of this provider, whatever event it serves; it is null both
		/// before the first add and after the last remove.
		/// </summary>
		private System.Collections.ArrayList m_aEventSinkHelpers;
		/// <summary>
		/// Null means not yet connected; add methods test it to decide whether Init must run first.
		/// </summary>
		private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;

		/// <summary>
		/// Looks up the connection point for this provider's IID and starts an empty helper list;
		/// callers run it only while holding the lock and only when the connection point is null.
		/// </summary>
		private void Init()
		{
			UCOMIConnectionPoint pConnPoint = null;
			Guid referencedIID = new Guid("{F32F2029-8607-11D1-8892-0080C75FFCC4}");
			this.m_ConnectionPointContainer.FindConnectionPoint(ref referencedIID, out pConnPoint);
			this.m_ConnectionPoint = pConnPoint;
			this.m_aEventSinkHelpers = new System.Collections.ArrayList();
		}

		/// <summary>
		/// Each call advises a fresh helper, so adding the same delegate twice makes two COM
		/// connections and needs two removes.
		/// </summary>
		public void add_TimeChanged(_DLDTimeEvents_TimeChangedEventHandler TimeChangedDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}
				// The helper carries only this one delegate; its other delegate fields stay null,
				// which keeps it invisible to the other event's remove loop.
				_DLDTimeEvents_SinkHelper sinkHelper = new _DLDTimeEvents_SinkHelper();
				int dwCookie = 0;
				// The cookie returned here is the only handle Unadvise accepts later, so it is
				// saved on the helper.
				this.m_ConnectionPoint.Advise(sinkHelper, out dwCookie);
				sinkHelper.m_dwCookie = dwCookie;
				sinkHelper.m_TimeChangedDelegate = TimeChangedDelegate;
				this.m_aEventSinkHelpers.Add(sinkHelper);
			}
		}

		/// <summary>
		/// Removes at most one helper: the first whose delegate for this event equals the argument,
		/// matched by target and method. An unknown delegate, or an empty or null list, leaves
		/// everything unchanged.
		/// </summary>
		public void remove_TimeChanged(_DLDTimeEvents_TimeChangedEventHandler TimeChangedDelegate)
		{
			lock (this)
			{
				int size;
				// Size is read before any removal; the break right after RemoveAt keeps the loop
				// from reading past the shortened list.
				if (this.m_aEventSinkHelpers != null && (size = this.m_aEventSinkHelpers.Count) != 0)
				{
					int i = 0;
					do
					{
						_DLDTimeEvents_SinkHelper sinkHelper = (_DLDTimeEvents_SinkHelper)this.m_aEventSinkHelpers[i];
						if (sinkHelper.m_TimeChangedDelegate != null && sinkHelper.m_TimeChangedDelegate.Equals(TimeChangedDelegate))
						{
							this.m_aEventSinkHelpers.RemoveAt(i);
							this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
							// Size counts helpers for all events of this provider, not just this
							// one. With a TimeChanged and an InvalidTime handler, size is 2, so
							// removing one keeps the connection; removing the other later sees
							// size 1 and tears it down.
							if (size <= 1)
							{
								// After release, both fields are nulled so the next add reruns
								// Init and remove calls become no-ops until then.
								System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
								this.m_ConnectionPoint = null;
								this.m_aEventSinkHelpers = null;
							}
							break;
						}
						i++;
					}
					while (i < size);
				}
			}
		}

		/// <summary>
		/// Same pattern as add_TimeChanged, storing the delegate in the helper's InvalidTime slot
		/// instead.
		/// </summary>
		public void add_InvalidTime(_DLDTimeEvents_InvalidTimeEventHandler InvalidTimeDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}
				_DLDTimeEvents_SinkHelper sinkHelper = new _DLDTimeEvents_SinkHelper();
				int dwCookie = 0;
				this.m_ConnectionPoint.Advise(sinkHelper, out dwCookie);
				sinkHelper.m_dwCookie = dwCookie;
				sinkHelper.m_InvalidTimeDelegate = InvalidTimeDelegate;
				this.m_aEventSinkHelpers.Add(sinkHelper);
			}
		}

		/// <summary>
		/// Matches only on the InvalidTime slot, so a helper added for TimeChanged is never removed
		/// here even if the delegate objects were equal.
		/// </summary>
		public void remove_InvalidTime(_DLDTimeEvents_InvalidTimeEventHandler InvalidTimeDelegate)
		{
			lock (this)
			{
				int size;
				if (this.m_aEventSinkHelpers != null && (size = this.m_aEventSinkHelpers.Count) != 0)
				{
					int i = 0;
					do
					{
						_DLDTimeEvents_SinkHelper sinkHelper = (_DLDTimeEvents_SinkHelper)this.m_aEventSinkHelpers[i];
						if (sinkHelper.m_InvalidTimeDelegate != null && sinkHelper.m_InvalidTimeDelegate.Equals(InvalidTimeDelegate))
						{
							this.m_aEventSinkHelpers.RemoveAt(i);
							this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
							if (size <= 1)
							{
								System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
								this.m_ConnectionPoint = null;
								this.m_aEventSinkHelpers = null;
							}
							break;
						}
						i++;
					}
					while (i < size);
				}
			}
		}

		/// <summary>
		/// The cast fails at once if the object does not implement the container interface; no
		/// connection is made until a handler is added.
		/// </summary>
		public _DLDTimeEvents_EventProvider(object pContainer)
		{
			this.m_ConnectionPointContainer = (System.Runtime.InteropServices.UCOMIConnectionPointContainer)pContainer;
		}

		/// <summary>
		/// Runs the finalizer logic directly, then suppresses the runtime's own finalizer call so
		/// it is not run a second time.
		/// </summary>
		public void Dispose()
		{
			Finalize();
			GC.SuppressFinalize(this);
		}
	}
}
namespace LDDATETIMELib
{
	internal sealed partial class _DLDDateEvents_EventProvider : _DLDDateEvents_Event, IDisposable
	{
		private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
		private System.Collections.ArrayList m_aEventSinkHelpers;
		private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;

		/// <summary>
		/// Same lazy setup as the time provider, using this provider's own event interface IID.
		/// </summary>
		private void Init()
		{
			UCOMIConnectionPoint pConnPoint = null;
			Guid referencedIID = new Guid("{F32F2025-8607-11D1-8892-0080C75FFCC4}");
			this.m_ConnectionPointContainer.FindConnectionPoint(ref referencedIID, out pConnPoint);
			this.m_ConnectionPoint = pConnPoint;
			this.m_aEventSinkHelpers = new System.Collections.ArrayList();
		}

		/// <summary>
		/// Shares the lock, helper list and connection point with the DateChanged and InvalidDate
		/// add methods.
		/// </summary>
		public void add_OutOfRange(_DLDDateEvents_OutOfRangeEventHandler OutOfRangeDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}
				_DLDDateEvents_SinkHelper sinkHelper = new _DLDDateEvents_SinkHelper();
				int dwCookie = 0;
				this.m_ConnectionPoint.Advise(sinkHelper, out dwCookie);
				sinkHelper.m_dwCookie = dwCookie;
				sinkHelper.m_OutOfRangeDelegate = OutOfRangeDelegate;
				this.m_aEventSinkHelpers.Add(sinkHelper);
			}
		}

		/// <summary>
		/// The teardown test counts OutOfRange, DateChanged and InvalidDate helpers together; only
		/// removing the very last one releases the connection point.
		/// </summary>
		public void remove_OutOfRange(_DLDDateEvents_OutOfRangeEventHandler OutOfRangeDelegate)
		{
			lock (this)
			{
				int size;
				if (this.m_aEventSinkHelpers != null && (size = this.m_aEventSinkHelpers.Count) != 0)
				{
					int i = 0;
					do
					{
						_DLDDateEvents_SinkHelper sinkHelper = (_DLDDateEvents_SinkHelper)this.m_aEventSinkHelpers[i];
						if (sinkHelper.m_OutOfRangeDelegate != null && sinkHelper.m_OutOfRangeDelegate.Equals(OutOfRangeDelegate))
						{
							this.m_aEventSinkHelpers.RemoveAt(i);
							this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
							if (size <= 1)
							{
								System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
								this.m_ConnectionPoint = null;
								this.m_aEventSinkHelpers = null;
							}
							break;
						}
						i++;
					}
					while (i < size);
				}
			}
		}

		/// <summary>
		/// A new helper and a new Advise per call, as in add_OutOfRange.
		/// </summary>
		public void add_DateChanged(_DLDDateEvents_DateChangedEventHandler DateChangedDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}
				_DLDDateEvents_SinkHelper sinkHelper = new _DLDDateEvents_SinkHelper();
				int dwCookie = 0;
				this.m_ConnectionPoint.Advise(sinkHelper, out dwCookie);
				sinkHelper.m_dwCookie = dwCookie;
				sinkHelper.m_DateChangedDelegate = DateChangedDelegate;
				this.m_aEventSinkHelpers.Add(sinkHelper);
			}
		}

		/// <summary>
		/// Scans the shared list and skips helpers whose DateChanged slot is null.
		/// </summary>
		public void remove_DateChanged(_DLDDateEvents_DateChangedEventHandler DateChangedDelegate)
		{
			lock (this)
			{
				int size;
				if (this.m_aEventSinkHelpers != null && (size = this.m_aEventSinkHelpers.Count) != 0)
				{
					int i = 0;
					do
					{
						_DLDDateEvents_SinkHelper sinkHelper = (_DLDDateEvents_SinkHelper)this.m_aEventSinkHelpers[i];
						if (sinkHelper.m_DateChangedDelegate != null && sinkHelper.m_DateChangedDelegate.Equals(DateChangedDelegate))
						{
							this.m_aEventSinkHelpers.RemoveAt(i);
							this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
							if (size <= 1)
							{
								System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
								this.m_ConnectionPoint = null;
								this.m_aEventSinkHelpers = null;
							}
							break;
						}
						i++;
					}
					while (i < size);
				}
			}
		}

		/// <summary>
		/// Stores the delegate in the InvalidDate slot of a fresh helper.
		/// </summary>
		public void add_InvalidDate(_DLDDateEvents_InvalidDateEventHandler InvalidDateDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}
				_DLDDateEvents_SinkHelper sinkHelper = new _DLDDateEvents_SinkHelper();
				int dwCookie = 0;
				this.m_ConnectionPoint.Advise(sinkHelper, out dwCookie);
				sinkHelper.m_dwCookie = dwCookie;
				sinkHelper.m_InvalidDateDelegate = InvalidDateDelegate;
				this.m_aEventSinkHelpers.Add(sinkHelper);
			}
		}

		/// <summary>
		/// Same single-match removal and last-helper teardown as the other remove methods.
		/// </summary>
		public void remove_InvalidDate(_DLDDateEvents_InvalidDateEventHandler InvalidDateDelegate)
		{
			lock (this)
			{
				int size;
				if (this.m_aEventSinkHelpers != null && (size = this.m_aEventSinkHelpers.Count) != 0)
				{
					int i = 0;
					do
					{
						_DLDDateEvents_SinkHelper sinkHelper = (_DLDDateEvents_SinkHelper)this.m_aEventSinkHelpers[i];
						if (sinkHelper.m_InvalidDateDelegate != null && sinkHelper.m_InvalidDateDelegate.Equals(InvalidDateDelegate))
						{
							this.m_aEventSinkHelpers.RemoveAt(i);
							this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
							if (size <= 1)
							{
								System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
								this.m_ConnectionPoint = null;
								this.m_aEventSinkHelpers = null;
							}
							break;
						}
						i++;
					}
					while (i < size);
				}
			}
		}

		/// <summary>
		/// Only keeps the container; nothing is advised here.
		/// </summary>
		public _DLDDateEvents_EventProvider(object pContainer)
		{
			this.m_ConnectionPointContainer = (System.Runtime.InteropServices.UCOMIConnectionPointContainer)pContainer;
		}

		/// <summary>
		/// Same dispose sequence as the other providers.
		/// </summary>
		public void Dispose()
		{
			Finalize();
			GC.SuppressFinalize(this);
		}
	}
}
namespace LDDATETIMELib
{
	internal sealed partial class _DLDStaticDateTimeEvents_EventProvider : _DLDStaticDateTimeEvents_Event, IDisposable
	{
		private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
		private System.Collections.ArrayList m_aEventSinkHelpers;
		private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;

		/// <summary>
		/// This provider defines no add or remove methods of its own, so nothing in it calls Init.
		/// </summary>
		private void Init()
		{
			UCOMIConnectionPoint pConnPoint = null;
			Guid referencedIID = new Guid("{AFBBB9C5-8A99-11D1-8892-0080C75FFCC4}");
			this.m_ConnectionPointContainer.FindConnectionPoint(ref referencedIID, out pConnPoint);
			this.m_ConnectionPoint = pConnPoint;
			this.m_aEventSinkHelpers = new System.Collections.ArrayList();
		}

		/// <summary>
		/// Stores the container with the same cast as the other providers.
		/// </summary>
		public _DLDStaticDateTimeEvents_EventProvider(object pContainer)
		{
			this.m_ConnectionPointContainer = (System.Runtime.InteropServices.UCOMIConnectionPointContainer)pContainer;
		}

		/// <summary>
		/// Runs the finalizer logic and suppresses the runtime's second call.
		/// </summary>
		public void Dispose()
		{
			Finalize();
			GC.SuppressFinalize(this);
		}
	}
}
