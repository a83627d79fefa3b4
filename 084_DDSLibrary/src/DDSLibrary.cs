/*
 * Four provider classes turn COM connection-point events from polyline, comb, icon and
 * surface-layout sources into .NET delegate subscriptions. Each provider wraps an object cast to
 * UCOMIConnectionPointContainer and looks up its connection point only on the first add_ call,
 * through Init. Every add_ call creates a new sink helper, advises it on the connection point,
 * stores the returned cookie and the delegate on that helper, and appends it to one list shared by
 * all event kinds of that provider. Each remove_ call unadvises the first helper holding an equal
 * delegate. When that helper was the only one in the list, it also releases the connection point,
 * so a later add_ runs Init again. All add_ and remove_ calls lock on the provider instance.
 */
using System;
using System.Reflection;
using System.Runtime.InteropServices;
namespace DDSLibrary
{
	
	internal sealed partial class IPolylineEvents_EventProvider : IPolylineEvents_Event, IDisposable
	{
		
		/// <summary>
		/// Set by the constructor; Init queries it each time a connection point is needed.
		/// </summary>
		private UCOMIConnectionPointContainer m_ConnectionPointContainer;
		
		/// <summary>
		/// Holds one sink helper per add_ call, across all four event kinds. It is null until Init
		/// runs, and again after the last helper is removed.
		/// </summary>
		private System.Collections.ArrayList m_aEventSinkHelpers;
		
		/// <summary>
		/// Null means either not yet connected or already released; every add_ method tests it to
		/// decide whether Init must run first.
		/// </summary>
		private UCOMIConnectionPoint m_ConnectionPoint;
		
		/// <summary>
		/// Builds the source interface identifier from the 16-byte array, asks the container for
		/// the matching connection point and starts an empty helper list. It is reached only from
		/// add_ methods while they hold the instance lock, so both fields are set together.
		/// </summary>
		private void Init()
		{
			UCOMIConnectionPoint pConnectionPoint = null;
			Guid tmp = new Guid(new byte[]{(byte) 95, (byte) 222, (byte) 54, (byte) 171, (byte) 244, (byte) 43, (byte) 206, (byte) 17, (byte) 171, (byte) 60, (byte) 0, (byte) 170, (byte) 0, (byte) 68, (byte) 4, (byte) 251});
			this.m_ConnectionPointContainer.FindConnectionPoint(ref tmp, out pConnectionPoint);
			this.m_ConnectionPoint = pConnectionPoint;
			// The list is replaced, not cleared. Init runs only while the connection point is
			// null: at first use, and after a remove_ has dropped the last helper and set this
			// list to null.
			this.m_aEventSinkHelpers = new System.Collections.ArrayList();
		}

		public void add_KeyPress(IPolylineEvents_KeyPressEventHandler value)
		{
			// Locking on this serializes every add_ and remove_ of this provider. Init therefore
			// cannot run twice at once, and no remove_ scans the list while it changes.
			System.Threading.Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}
				// Each subscription gets its own helper and its own Advise call. Adding the same
				// delegate twice yields two helpers with two cookies.
				IPolylineEvents_SinkHelper tmp = new IPolylineEvents_SinkHelper();
				int cookie = 0;
				// Advise happens before the helper is stored. If it throws, nothing is added to
				// the list, and the finally block still releases the lock.
				this.m_ConnectionPoint.Advise(tmp, out cookie);
				// The cookie stays on the helper because remove_ must pass it to Unadvise to
				// detach exactly this sink.
				tmp.m_dwCookie = cookie;
				tmp.m_KeyPressDelegate = value;
				this.m_aEventSinkHelpers.Add(tmp);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		public void remove_KeyPress(IPolylineEvents_KeyPressEventHandler value)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				// A null list means nothing was added or the last helper is gone. Count is then 0,
				// the loop is skipped, and removing an unknown handler does nothing.
				int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
				for (int index = 0; index < count; index++)
				{
					IPolylineEvents_SinkHelper tmp = (IPolylineEvents_SinkHelper) this.m_aEventSinkHelpers[index];
					// Only the KeyPress field is compared, so a helper made for another event kind
					// never matches, even if it holds an equal delegate. Delegate Equals compares
					// target and method, so a separately built delegate for the same method and
					// object still matches.
					if (tmp.m_KeyPressDelegate != null && tmp.m_KeyPressDelegate.Equals(value))
					{
						// Only the first match goes; the break stops the scan, so a handler added
						// twice needs two remove_ calls.
						this.m_aEventSinkHelpers.RemoveAt(index);
						this.m_ConnectionPoint.Unadvise(tmp.m_dwCookie);
						// Count was read before RemoveAt, so 1 means the list held only this
						// helper. With a Click helper and a KeyPress helper (count 2), removing
						// one keeps the connection open.
						if (count == 1)
						{
							// Drops the runtime wrapper's reference to the connection point.
							// Nulling both fields makes the next add_ call Init and query the
							// container anew.
							Marshal.ReleaseComObject(this.m_ConnectionPoint);
							this.m_ConnectionPoint = null;
							this.m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Same steps as add_KeyPress, but only the Click field of the new helper is filled; its
		/// other delegate fields stay unset.
		/// </summary>
		public void add_Click(IPolylineEvents_ClickEventHandler value)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}
				IPolylineEvents_SinkHelper tmp = new IPolylineEvents_SinkHelper();
				int cookie = 0;
				this.m_ConnectionPoint.Advise(tmp, out cookie);
				tmp.m_dwCookie = cookie;
				tmp.m_ClickDelegate = value;
				this.m_aEventSinkHelpers.Add(tmp);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		public void remove_Click(IPolylineEvents_ClickEventHandler value)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
				for (int index = 0; index < count; index++)
				{
					IPolylineEvents_SinkHelper tmp = (IPolylineEvents_SinkHelper) this.m_aEventSinkHelpers[index];
					// Matches only on the Click field, so the same delegate registered for another
					// event kind is left alone.
					if (tmp.m_ClickDelegate != null && tmp.m_ClickDelegate.Equals(value))
					{
						this.m_aEventSinkHelpers.RemoveAt(index);
						this.m_ConnectionPoint.Unadvise(tmp.m_dwCookie);
						// Releases the connection only when this was the sole helper of any kind.
						if (count == 1)
						{
							Marshal.ReleaseComObject(this.m_ConnectionPoint);
							this.m_ConnectionPoint = null;
							this.m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Same pattern for double clicks; the new helper carries only the DblClick delegate.
		/// </summary>
		public void add_DblClick(IPolylineEvents_DblClickEventHandler value)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}
				IPolylineEvents_SinkHelper tmp = new IPolylineEvents_SinkHelper();
				int cookie = 0;
				this.m_ConnectionPoint.Advise(tmp, out cookie);
				tmp.m_dwCookie = cookie;
				tmp.m_DblClickDelegate = value;
				this.m_aEventSinkHelpers.Add(tmp);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		public void remove_DblClick(IPolylineEvents_DblClickEventHandler value)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
				for (int index = 0; index < count; index++)
				{
					IPolylineEvents_SinkHelper tmp = (IPolylineEvents_SinkHelper) this.m_aEventSinkHelpers[index];
					// A helper added with a null delegate is never matched, because of the null
					// test before Equals.
					if (tmp.m_DblClickDelegate != null && tmp.m_DblClickDelegate.Equals(value))
					{
						this.m_aEventSinkHelpers.RemoveAt(index);
						this.m_ConnectionPoint.Unadvise(tmp.m_dwCookie);
						if (count == 1)
						{
							Marshal.ReleaseComObject(this.m_ConnectionPoint);
							this.m_ConnectionPoint = null;
							this.m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Same pattern for QueryStartDrag; the helper and its cookie go into the same shared list
		/// as the other event kinds.
		/// </summary>
		public void add_QueryStartDrag(IPolylineEvents_QueryStartDragEventHandler value)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}
				IPolylineEvents_SinkHelper tmp = new IPolylineEvents_SinkHelper();
				int cookie = 0;
				this.m_ConnectionPoint.Advise(tmp, out cookie);
				tmp.m_dwCookie = cookie;
				tmp.m_QueryStartDragDelegate = value;
				this.m_aEventSinkHelpers.Add(tmp);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		public void remove_QueryStartDrag(IPolylineEvents_QueryStartDragEventHandler value)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
				for (int index = 0; index < count; index++)
				{
					IPolylineEvents_SinkHelper tmp = (IPolylineEvents_SinkHelper) this.m_aEventSinkHelpers[index];
					// The first helper whose QueryStartDrag delegate equals value is removed, and
					// scanning ends there.
					if (tmp.m_QueryStartDragDelegate != null && tmp.m_QueryStartDragDelegate.Equals(value))
					{
						this.m_aEventSinkHelpers.RemoveAt(index);
						this.m_ConnectionPoint.Unadvise(tmp.m_dwCookie);
						if (count == 1)
						{
							Marshal.ReleaseComObject(this.m_ConnectionPoint);
							this.m_ConnectionPoint = null;
							this.m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// The cast asks the object for the connection-point container interface and throws
		/// InvalidCastException if it lacks it. No connection is made here; that waits for the
		/// first add_ call.
		/// </summary>
		public IPolylineEvents_EventProvider(System.Object pUnk)
		{
			this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer) pUnk;
		}
		public void Dispose()
		{
			// Uses reflection to find a non-public instance method named Finalize declared on this
			// type and invokes it, so Dispose runs the finalizer's cleanup right away.
			typeof(IPolylineEvents_EventProvider).GetMethod("Finalize", BindingFlags.Instance | BindingFlags.NonPublic | BindingFlags.DeclaredOnly).Invoke(this, null);
			// Stops the garbage collector from calling the finalizer again after Dispose has
			// already run it.
			GC.SuppressFinalize(this);
		}
	}
	
	internal sealed partial class ICombEvents_EventProvider : ICombEvents_Event, IDisposable
	{
		
		/// <summary>
		/// Comb provider state: it mirrors the polyline provider field for field, with its own
		/// container, helper list and connection point.
		/// </summary>
		private UCOMIConnectionPointContainer m_ConnectionPointContainer;
		
		private System.Collections.ArrayList m_aEventSinkHelpers;
		
		private UCOMIConnectionPoint m_ConnectionPoint;
		
		/// <summary>
		/// Works like the polyline Init, but with a different 16-byte identifier, so it reaches a
		/// different connection point on the container.
		/// </summary>
		private void Init()
		{
			UCOMIConnectionPoint pConnectionPoint = null;
			Guid tmp = new Guid(new byte[]{(byte) 101, (byte) 222, (byte) 54, (byte) 171, (byte) 244, (byte) 43, (byte) 206, (byte) 17, (byte) 171, (byte) 60, (byte) 0, (byte) 170, (byte) 0, (byte) 68, (byte) 4, (byte) 251});
			this.m_ConnectionPointContainer.FindConnectionPoint(ref tmp, out pConnectionPoint);
			this.m_ConnectionPoint = pConnectionPoint;
			this.m_aEventSinkHelpers = new System.Collections.ArrayList();
		}

		/// <summary>
		/// Each call advises a new ICombEvents_SinkHelper, even when the connection point already
		/// exists.
		/// </summary>
		public void add_KeyPress(ICombEvents_KeyPressEventHandler value)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}
				ICombEvents_SinkHelper tmp = new ICombEvents_SinkHelper();
				int cookie = 0;
				// The cookie written here is the one remove_ later passes to Unadvise; losing it
				// would leave the sink attached.
				this.m_ConnectionPoint.Advise(tmp, out cookie);
				tmp.m_dwCookie = cookie;
				tmp.m_KeyPressDelegate = value;
				this.m_aEventSinkHelpers.Add(tmp);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		public void remove_KeyPress(ICombEvents_KeyPressEventHandler value)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				// A null list, before the first add or after the last remove, gives count 0 and
				// makes this call a no-op.
				int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
				for (int index = 0; index < count; index++)
				{
					ICombEvents_SinkHelper tmp = (ICombEvents_SinkHelper) this.m_aEventSinkHelpers[index];
					// Equal means same target and method, so a handler rebuilt from the same
					// method still detaches.
					if (tmp.m_KeyPressDelegate != null && tmp.m_KeyPressDelegate.Equals(value))
					{
						this.m_aEventSinkHelpers.RemoveAt(index);
						this.m_ConnectionPoint.Unadvise(tmp.m_dwCookie);
						// Example: one KeyPress handler only, so count is 1 → the connection point
						// is released and both fields are set to null.
						if (count == 1)
						{
							// After this release, the next add_ finds a null connection point and
							// runs Init again.
							Marshal.ReleaseComObject(this.m_ConnectionPoint);
							this.m_ConnectionPoint = null;
							this.m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Click subscription; only the Click field is set on the new helper.
		/// </summary>
		public void add_Click(ICombEvents_ClickEventHandler value)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}
				ICombEvents_SinkHelper tmp = new ICombEvents_SinkHelper();
				int cookie = 0;
				this.m_ConnectionPoint.Advise(tmp, out cookie);
				tmp.m_dwCookie = cookie;
				tmp.m_ClickDelegate = value;
				this.m_aEventSinkHelpers.Add(tmp);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		public void remove_Click(ICombEvents_ClickEventHandler value)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
				for (int index = 0; index < count; index++)
				{
					ICombEvents_SinkHelper tmp = (ICombEvents_SinkHelper) this.m_aEventSinkHelpers[index];
					// The Click field alone decides the match, so the same delegate used for
					// KeyPress stays subscribed there.
					if (tmp.m_ClickDelegate != null && tmp.m_ClickDelegate.Equals(value))
					{
						this.m_aEventSinkHelpers.RemoveAt(index);
						this.m_ConnectionPoint.Unadvise(tmp.m_dwCookie);
						// Release happens only when the whole shared list held just this helper.
						if (count == 1)
						{
							Marshal.ReleaseComObject(this.m_ConnectionPoint);
							this.m_ConnectionPoint = null;
							this.m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		/// <summary>
		/// DblClick subscription follows the same lock, lazy Init, Advise and store order.
		/// </summary>
		public void add_DblClick(ICombEvents_DblClickEventHandler value)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}
				ICombEvents_SinkHelper tmp = new ICombEvents_SinkHelper();
				int cookie = 0;
				this.m_ConnectionPoint.Advise(tmp, out cookie);
				tmp.m_dwCookie = cookie;
				tmp.m_DblClickDelegate = value;
				this.m_aEventSinkHelpers.Add(tmp);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		public void remove_DblClick(ICombEvents_DblClickEventHandler value)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
				for (int index = 0; index < count; index++)
				{
					ICombEvents_SinkHelper tmp = (ICombEvents_SinkHelper) this.m_aEventSinkHelpers[index];
					// Removes the first matching DblClick helper; later duplicates stay advised.
					if (tmp.m_DblClickDelegate != null && tmp.m_DblClickDelegate.Equals(value))
					{
						this.m_aEventSinkHelpers.RemoveAt(index);
						this.m_ConnectionPoint.Unadvise(tmp.m_dwCookie);
						if (count == 1)
						{
							Marshal.ReleaseComObject(this.m_ConnectionPoint);
							this.m_ConnectionPoint = null;
							this.m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		/// <summary>
		/// QueryStartDrag subscription; its helper joins the same list as the other three kinds.
		/// </summary>
		public void add_QueryStartDrag(ICombEvents_QueryStartDragEventHandler value)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}
				ICombEvents_SinkHelper tmp = new ICombEvents_SinkHelper();
				int cookie = 0;
				this.m_ConnectionPoint.Advise(tmp, out cookie);
				tmp.m_dwCookie = cookie;
				tmp.m_QueryStartDragDelegate = value;
				this.m_aEventSinkHelpers.Add(tmp);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		public void remove_QueryStartDrag(ICombEvents_QueryStartDragEventHandler value)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
				for (int index = 0; index < count; index++)
				{
					ICombEvents_SinkHelper tmp = (ICombEvents_SinkHelper) this.m_aEventSinkHelpers[index];
					// Helpers with a null QueryStartDrag field are skipped, whatever event kind
					// they serve.
					if (tmp.m_QueryStartDragDelegate != null && tmp.m_QueryStartDragDelegate.Equals(value))
					{
						this.m_aEventSinkHelpers.RemoveAt(index);
						this.m_ConnectionPoint.Unadvise(tmp.m_dwCookie);
						if (count == 1)
						{
							Marshal.ReleaseComObject(this.m_ConnectionPoint);
							this.m_ConnectionPoint = null;
							this.m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// Only stores the container; a wrong object type fails here with InvalidCastException, not
		/// on first subscription.
		/// </summary>
		public ICombEvents_EventProvider(System.Object pUnk)
		{
			this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer) pUnk;
		}
		public void Dispose()
		{
			// Runs the Finalize method declared on this type through reflection.
			typeof(ICombEvents_EventProvider).GetMethod("Finalize", BindingFlags.Instance | BindingFlags.NonPublic | BindingFlags.DeclaredOnly).Invoke(this, null);
			// Suppresses the later finalizer call so the cleanup does not run a second time.
			GC.SuppressFinalize(this);
		}
	}
	
	internal sealed partial class IDDSIconEvents_EventProvider : IDDSIconEvents_Event, IDisposable
	{
		
		/// <summary>
		/// Icon provider state; this provider exposes only a Click event.
		/// </summary>
		private UCOMIConnectionPointContainer m_ConnectionPointContainer;
		
		private System.Collections.ArrayList m_aEventSinkHelpers;
		
		private UCOMIConnectionPoint m_ConnectionPoint;
		
		/// <summary>
		/// Same lazy lookup as the other providers, with its own 16-byte identifier.
		/// </summary>
		private void Init()
		{
			UCOMIConnectionPoint pConnectionPoint = null;
			Guid tmp = new Guid(new byte[]{(byte) 239, (byte) 195, (byte) 44, (byte) 169, (byte) 196, (byte) 231, (byte) 206, (byte) 17, (byte) 164, (byte) 123, (byte) 0, (byte) 170, (byte) 0, (byte) 81, (byte) 25, (byte) 251});
			this.m_ConnectionPointContainer.FindConnectionPoint(ref tmp, out pConnectionPoint);
			this.m_ConnectionPoint = pConnectionPoint;
			this.m_aEventSinkHelpers = new System.Collections.ArrayList();
		}

		/// <summary>
		/// Every Click subscription gets a new IDDSIconEvents_SinkHelper and its own Advise cookie.
		/// </summary>
		public void add_Click(IDDSIconEvents_ClickEventHandler value)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}
				IDDSIconEvents_SinkHelper tmp = new IDDSIconEvents_SinkHelper();
				int cookie = 0;
				// If Advise fails, the helper is dropped and the list stays unchanged.
				this.m_ConnectionPoint.Advise(tmp, out cookie);
				tmp.m_dwCookie = cookie;
				tmp.m_ClickDelegate = value;
				this.m_aEventSinkHelpers.Add(tmp);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		public void remove_Click(IDDSIconEvents_ClickEventHandler value)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				// Count is taken before the scan; an absent list yields 0 and nothing happens.
				int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
				for (int index = 0; index < count; index++)
				{
					IDDSIconEvents_SinkHelper tmp = (IDDSIconEvents_SinkHelper) this.m_aEventSinkHelpers[index];
					// Matches the first helper with an equal Click delegate.
					if (tmp.m_ClickDelegate != null && tmp.m_ClickDelegate.Equals(value))
					{
						this.m_aEventSinkHelpers.RemoveAt(index);
						this.m_ConnectionPoint.Unadvise(tmp.m_dwCookie);
						// With only one event kind, the connection is released when the last Click
						// handler goes. Example: two handlers give count 2 on the first remove and
						// count 1 on the second.
						if (count == 1)
						{
							Marshal.ReleaseComObject(this.m_ConnectionPoint);
							this.m_ConnectionPoint = null;
							this.m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// Stores the cast container; the connection point itself is fetched on the first
		/// add_Click.
		/// </summary>
		public IDDSIconEvents_EventProvider(System.Object pUnk)
		{
			this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer) pUnk;
		}
		public void Dispose()
		{
			// Invokes the type's declared Finalize through reflection, and the next line
			// suppresses the finalizer.
			typeof(IDDSIconEvents_EventProvider).GetMethod("Finalize", BindingFlags.Instance | BindingFlags.NonPublic | BindingFlags.DeclaredOnly).Invoke(this, null);
			GC.SuppressFinalize(this);
		}
	}
	
	internal sealed partial class IDdsSurfaceEventLayout_EventProvider : IDdsSurfaceEventLayout_Event, IDisposable
	{
		
		/// <summary>
		/// Surface-layout provider state; its three events all share one helper list and one
		/// connection point.
		/// </summary>
		private UCOMIConnectionPointContainer m_ConnectionPointContainer;
		
		private System.Collections.ArrayList m_aEventSinkHelpers;
		
		private UCOMIConnectionPoint m_ConnectionPoint;
		
		/// <summary>
		/// Same as the other Init methods, but with this source's own identifier bytes.
		/// </summary>
		private void Init()
		{
			UCOMIConnectionPoint pConnectionPoint = null;
			Guid tmp = new Guid(new byte[]{(byte) 71, (byte) 222, (byte) 54, (byte) 171, (byte) 244, (byte) 43, (byte) 206, (byte) 17, (byte) 171, (byte) 60, (byte) 0, (byte) 170, (byte) 0, (byte) 68, (byte) 4, (byte) 251});
			this.m_ConnectionPointContainer.FindConnectionPoint(ref tmp, out pConnectionPoint);
			this.m_ConnectionPoint = pConnectionPoint;
			this.m_aEventSinkHelpers = new System.Collections.ArrayList();
		}

		/// <summary>
		/// Subscribes a NotifyLayoutCompleted handler by advising a new helper that carries only
		/// that delegate.
		/// </summary>
		public void add_NotifyLayoutCompleted(IDdsSurfaceEventLayout_NotifyLayoutCompletedEventHandler value)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}
				IDdsSurfaceEventLayout_SinkHelper tmp = new IDdsSurfaceEventLayout_SinkHelper();
				int cookie = 0;
				// The cookie from Advise is the key that Unadvise needs later.
				this.m_ConnectionPoint.Advise(tmp, out cookie);
				tmp.m_dwCookie = cookie;
				tmp.m_NotifyLayoutCompletedDelegate = value;
				this.m_aEventSinkHelpers.Add(tmp);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		public void remove_NotifyLayoutCompleted(IDdsSurfaceEventLayout_NotifyLayoutCompletedEventHandler value)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				// A missing list gives count 0, so removing before any add is a no-op.
				int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
				for (int index = 0; index < count; index++)
				{
					IDdsSurfaceEventLayout_SinkHelper tmp = (IDdsSurfaceEventLayout_SinkHelper) this.m_aEventSinkHelpers[index];
					// The NotifyLayoutCompleted field alone decides the match.
					if (tmp.m_NotifyLayoutCompletedDelegate != null && tmp.m_NotifyLayoutCompletedDelegate.Equals(value))
					{
						this.m_aEventSinkHelpers.RemoveAt(index);
						this.m_ConnectionPoint.Unadvise(tmp.m_dwCookie);
						// Count of 1 means no helper of any of the three kinds remains, so the
						// connection point is released.
						if (count == 1)
						{
							Marshal.ReleaseComObject(this.m_ConnectionPoint);
							this.m_ConnectionPoint = null;
							this.m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		/// <summary>
		/// RequestContinueLayout subscription with the same lock, lazy Init and Advise order.
		/// </summary>
		public void add_RequestContinueLayout(IDdsSurfaceEventLayout_RequestContinueLayoutEventHandler value)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}
				IDdsSurfaceEventLayout_SinkHelper tmp = new IDdsSurfaceEventLayout_SinkHelper();
				int cookie = 0;
				this.m_ConnectionPoint.Advise(tmp, out cookie);
				tmp.m_dwCookie = cookie;
				tmp.m_RequestContinueLayoutDelegate = value;
				this.m_aEventSinkHelpers.Add(tmp);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		public void remove_RequestContinueLayout(IDdsSurfaceEventLayout_RequestContinueLayoutEventHandler value)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
				for (int index = 0; index < count; index++)
				{
					IDdsSurfaceEventLayout_SinkHelper tmp = (IDdsSurfaceEventLayout_SinkHelper) this.m_aEventSinkHelpers[index];
					// Removes the first helper whose RequestContinueLayout delegate equals value.
					if (tmp.m_RequestContinueLayoutDelegate != null && tmp.m_RequestContinueLayoutDelegate.Equals(value))
					{
						this.m_aEventSinkHelpers.RemoveAt(index);
						this.m_ConnectionPoint.Unadvise(tmp.m_dwCookie);
						if (count == 1)
						{
							Marshal.ReleaseComObject(this.m_ConnectionPoint);
							this.m_ConnectionPoint = null;
							this.m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		/// <summary>
		/// RequestLayout subscription; its helper joins the shared list.
		/// </summary>
		public void add_RequestLayout(IDdsSurfaceEventLayout_RequestLayoutEventHandler value)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}
				IDdsSurfaceEventLayout_SinkHelper tmp = new IDdsSurfaceEventLayout_SinkHelper();
				int cookie = 0;
				this.m_ConnectionPoint.Advise(tmp, out cookie);
				tmp.m_dwCookie = cookie;
				tmp.m_RequestLayoutDelegate = value;
				this.m_aEventSinkHelpers.Add(tmp);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		public void remove_RequestLayout(IDdsSurfaceEventLayout_RequestLayoutEventHandler value)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
				for (int index = 0; index < count; index++)
				{
					IDdsSurfaceEventLayout_SinkHelper tmp = (IDdsSurfaceEventLayout_SinkHelper) this.m_aEventSinkHelpers[index];
					// Only the RequestLayout field is compared, and null fields are skipped.
					if (tmp.m_RequestLayoutDelegate != null && tmp.m_RequestLayoutDelegate.Equals(value))
					{
						this.m_aEventSinkHelpers.RemoveAt(index);
						this.m_ConnectionPoint.Unadvise(tmp.m_dwCookie);
						// Dropping the last helper here releases the connection and resets both
						// fields, so the next add_ calls Init.
						if (count == 1)
						{
							Marshal.ReleaseComObject(this.m_ConnectionPoint);
							this.m_ConnectionPoint = null;
							this.m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// The cast throws if the object is not a connection-point container; the lookup waits for
		/// the first add_.
		/// </summary>
		public IDdsSurfaceEventLayout_EventProvider(System.Object pUnk)
		{
			this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer) pUnk;
		}
		public void Dispose()
		{
			// Invokes this type's declared Finalize method through reflection.
			typeof(IDdsSurfaceEventLayout_EventProvider).GetMethod("Finalize", BindingFlags.Instance | BindingFlags.NonPublic | BindingFlags.DeclaredOnly).Invoke(this, null);
			// Keeps the finalizer from running again after this explicit call.
			GC.SuppressFinalize(this);
		}
	}
}
