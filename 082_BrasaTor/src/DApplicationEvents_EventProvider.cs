/*
 * Bridges .NET event subscriptions for three application events to one COM connection point. The
 * constructor only stores the container. The first add_ call runs Init under a lock on the
 * instance to find the connection point by a fixed interface ID and create the helper list. Each
 * add_ advises a fresh sink helper that records the handler and its cookie, and each remove_
 * unadvises one matching helper. All three events share that connection point and list.
 */
using System;
using System.Runtime.InteropServices;
using System.Threading;

namespace BrasaTor
{
	[ComVisible(false)]
	[ClassInterface(ClassInterfaceType.None)]
	[TypeLibType(TypeLibTypeFlags.FHidden)]
	internal sealed partial class DApplicationEvents_EventProvider : DApplicationEvents_Event, IDisposable
	{
		private UCOMIConnectionPointContainer m_ConnectionPointContainer;

		/// <summary>
		/// Holds one sink helper per successful add_, for all three events mixed, in subscription
		/// order. It is null before the first add_ and again after the last removal.
		/// </summary>
		private System.Collections.ArrayList m_aEventSinkHelpers;

		private UCOMIConnectionPoint m_ConnectionPoint;

		/// <summary>
		/// Called only from add_ methods while they hold the lock. If FindConnectionPoint throws,
		/// neither field is assigned, so m_ConnectionPoint stays null and the next add_ retries the
		/// lookup.
		/// </summary>
		private void Init()
		{
			UCOMIConnectionPoint connectionPoint = null;
			byte[] guidBytes = new byte[16];
			guidBytes[0] = 106;
			guidBytes[1] = 206;
			guidBytes[2] = 23;
			guidBytes[3] = 1;
			guidBytes[4] = 184;
			guidBytes[5] = 8;
			guidBytes[6] = 123;
			guidBytes[7] = 72;
			guidBytes[8] = 129;
			guidBytes[9] = 174;
			guidBytes[10] = 192;
			guidBytes[11] = 247;
			guidBytes[12] = 219;
			guidBytes[13] = 148;
			guidBytes[14] = 72;
			guidBytes[15] = 195;
			Guid riid = new Guid(guidBytes);
			this.m_ConnectionPointContainer.FindConnectionPoint(ref riid, out connectionPoint);
			this.m_ConnectionPoint = connectionPoint;
			this.m_aEventSinkHelpers = new System.Collections.ArrayList();
		}

		public void add_OnApplicationClose(DApplicationEvents_OnApplicationCloseEventHandler handler)
		{
			// Locking on the instance serialises every add_ and remove_ of all three events, and
			// any outside code that locks this provider contends with them.
			Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}
				DApplicationEvents_SinkHelper sinkHelper = new DApplicationEvents_SinkHelper();
				int dwCookie = 0;
				// If Advise throws, the helper is never added to the list, so nothing needs
				// undoing. The cookie is stored because remove_ needs it to unadvise exactly this
				// sink.
				this.m_ConnectionPoint.Advise(sinkHelper, out dwCookie);
				sinkHelper.m_dwCookie = dwCookie;
				sinkHelper.m_OnApplicationCloseDelegate = handler;
				this.m_aEventSinkHelpers.Add(sinkHelper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Searches from index 0 and removes only the first helper whose close delegate equals
		/// handler. An unknown or null handler matches nothing and leaves the state unchanged.
		/// </summary>
		public void remove_OnApplicationClose(DApplicationEvents_OnApplicationCloseEventHandler handler)
		{
			Monitor.Enter(this);
			try
			{
				int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
				int i = 0;
				if (0 < count)
				{
					while (true)
					{
						DApplicationEvents_SinkHelper sinkHelper = (DApplicationEvents_SinkHelper)this.m_aEventSinkHelpers[i];
						if (sinkHelper.m_OnApplicationCloseDelegate != null && sinkHelper.m_OnApplicationCloseDelegate.Equals(handler))
						{
							this.m_aEventSinkHelpers.RemoveAt(i);
							this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
							// count was taken before RemoveAt, so 1 means the list is now empty.
							// Example: with helpers [close h, status s], removing h sees count 2
							// and keeps the connection point for s; removing s later sees count 1
							// and releases it.
							if (count <= 1)
							{
								Marshal.ReleaseComObject(this.m_ConnectionPoint);
								this.m_ConnectionPoint = null;
								this.m_aEventSinkHelpers = null;
							}
							break;
						}
						else
						{
							i++;
							if (i >= count)
							{
								break;
							}
						}
					}
				}
			}
			finally
			{
				Monitor.Exit(this);
			}
		}

		public void add_OnApplicationStatusChange(DApplicationEvents_OnApplicationStatusChangeEventHandler handler)
		{
			Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}
				DApplicationEvents_SinkHelper sinkHelper = new DApplicationEvents_SinkHelper();
				int dwCookie = 0;
				this.m_ConnectionPoint.Advise(sinkHelper, out dwCookie);
				sinkHelper.m_dwCookie = dwCookie;
				sinkHelper.m_OnApplicationStatusChangeDelegate = handler;
				this.m_aEventSinkHelpers.Add(sinkHelper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Helpers created for the other two events hold a null status delegate, so the null check
		/// passes over them.
		/// </summary>
		public void remove_OnApplicationStatusChange(DApplicationEvents_OnApplicationStatusChangeEventHandler handler)
		{
			Monitor.Enter(this);
			try
			{
				int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
				int i = 0;
				if (0 < count)
				{
					while (true)
					{
						DApplicationEvents_SinkHelper sinkHelper = (DApplicationEvents_SinkHelper)this.m_aEventSinkHelpers[i];
						if (sinkHelper.m_OnApplicationStatusChangeDelegate != null && sinkHelper.m_OnApplicationStatusChangeDelegate.Equals(handler))
						{
							this.m_aEventSinkHelpers.RemoveAt(i);
							this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
							if (count <= 1)
							{
								Marshal.ReleaseComObject(this.m_ConnectionPoint);
								this.m_ConnectionPoint = null;
								this.m_aEventSinkHelpers = null;
							}
							break;
						}
						else
						{
							i++;
							if (i >= count)
							{
								break;
							}
						}
					}
				}
			}
			finally
			{
				Monitor.Exit(this);
			}
		}

		public void add_OnApplicationProgressChange(DApplicationEvents_OnApplicationProgressChangeEventHandler handler)
		{
			Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}
				DApplicationEvents_SinkHelper sinkHelper = new DApplicationEvents_SinkHelper();
				int dwCookie = 0;
				this.m_ConnectionPoint.Advise(sinkHelper, out dwCookie);
				sinkHelper.m_dwCookie = dwCookie;
				sinkHelper.m_OnApplicationProgressChangeDelegate = handler;
				this.m_aEventSinkHelpers.Add(sinkHelper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}

		public void remove_OnApplicationProgressChange(DApplicationEvents_OnApplicationProgressChangeEventHandler handler)
		{
			Monitor.Enter(this);
			try
			{
				int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
				int i = 0;
				if (0 < count)
				{
					while (true)
					{
						DApplicationEvents_SinkHelper sinkHelper = (DApplicationEvents_SinkHelper)this.m_aEventSinkHelpers[i];
						if (sinkHelper.m_OnApplicationProgressChangeDelegate != null && sinkHelper.m_OnApplicationProgressChangeDelegate.Equals(handler))
						{
							this.m_aEventSinkHelpers.RemoveAt(i);
							this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
							if (count <= 1)
							{
								Marshal.ReleaseComObject(this.m_ConnectionPoint);
								this.m_ConnectionPoint = null;
								this.m_aEventSinkHelpers = null;
							}
							break;
						}
						else
						{
							i++;
							if (i >= count)
							{
								break;
							}
						}
					}
				}
			}
			finally
			{
				Monitor.Exit(this);
			}
		}

		public DApplicationEvents_EventProvider(object container)
		{
			this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer)container;
		}

		/// <summary>
		/// Calls the class's Finalize directly, then tells the GC not to finalize this instance, so
		/// the finalizer thread does not run it a second time.
		/// </summary>
		public void Dispose()
		{
			this.Finalize();
			GC.SuppressFinalize(this);
		}
	}
}
