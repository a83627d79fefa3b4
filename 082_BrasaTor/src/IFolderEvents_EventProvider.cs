/*
 * Maps six .NET folder and search events onto a single COM connection point exposed by the
 * container object given to the constructor. The first add_ call of any event runs Init under a
 * lock on the instance to look up that connection point by a fixed interface ID and create the
 * helper list. Each add_ advises a new sink helper that keeps the returned cookie and stores the
 * handler in the field for its event. Each remove_ finds and unadvises the first helper whose
 * field for that event equals the handler. When the last helper is removed, the connection point
 * is released and both fields reset to null.
 */
using System;
using System.Runtime.InteropServices;
using System.Threading;

namespace BrasaTor
{
	[ComVisible(false)]
	[TypeLibType(TypeLibTypeFlags.FHidden)]
	[ClassInterface(ClassInterfaceType.None)]
	internal sealed partial class IFolderEvents_EventProvider : IFolderEvents_Event, IDisposable
	{
		/// <summary>
		/// Filled from the constructor's cast, which throws if the object does not expose the
		/// container interface. Only Init reads it.
		/// </summary>
		private UCOMIConnectionPointContainer m_ConnectionPointContainer;

		/// <summary>
		/// Holds sink helpers for all six events in subscription order, one per successful add_,
		/// and each helper has only its own event's delegate set. It is null until the first add_
		/// and after the last removal.
		/// </summary>
		private System.Collections.ArrayList m_aEventSinkHelpers;

		/// <summary>
		/// When null, no subscription is active and add_ must run Init first. remove_ never touches
		/// it while the list is null or empty.
		/// </summary>
		private UCOMIConnectionPoint m_ConnectionPoint;

		/// <summary>
		/// Only add_ methods call this, and only while holding the lock. A throw from
		/// FindConnectionPoint leaves m_ConnectionPoint null, so the next add_ retries.
		/// </summary>
		private void Init()
		{
			UCOMIConnectionPoint connectionPoint = null;
			byte[] guidBytes = new byte[16];
			guidBytes[0] = 198;
			guidBytes[1] = 94;
			guidBytes[2] = 81;
			guidBytes[3] = 123;
			guidBytes[4] = 164;
			guidBytes[5] = 61;
			guidBytes[6] = 222;
			guidBytes[7] = 79;
			guidBytes[8] = 182;
			guidBytes[9] = 229;
			guidBytes[10] = 109;
			guidBytes[11] = 77;
			guidBytes[12] = 166;
			guidBytes[13] = 89;
			guidBytes[14] = 236;
			guidBytes[15] = 93;
			Guid riid = new Guid(guidBytes);
			this.m_ConnectionPointContainer.FindConnectionPoint(ref riid, out connectionPoint);
			this.m_ConnectionPoint = connectionPoint;
			this.m_aEventSinkHelpers = new System.Collections.ArrayList();
		}

		public void add_OnSearchDelete(IFolderEvents_OnSearchDeleteEventHandler handler)
		{
			// Locks on the provider itself, so all twelve add_ and remove_ methods are serialised
			// against each other and against outside code that locks this instance.
			Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}
				IFolderEvents_SinkHelper sinkHelper = new IFolderEvents_SinkHelper();
				int dwCookie = 0;
				// On a throw from Advise the helper is dropped before it is listed, so every
				// listed helper has been advised and carries its cookie.
				this.m_ConnectionPoint.Advise(sinkHelper, out dwCookie);
				sinkHelper.m_dwCookie = dwCookie;
				sinkHelper.m_OnSearchDeleteDelegate = handler;
				this.m_aEventSinkHelpers.Add(sinkHelper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// A linear scan from index 0 removes only the first helper whose search-delete delegate
		/// equals handler. Nothing changes if no helper matches.
		/// </summary>
		public void remove_OnSearchDelete(IFolderEvents_OnSearchDeleteEventHandler handler)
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
						IFolderEvents_SinkHelper sinkHelper = (IFolderEvents_SinkHelper)this.m_aEventSinkHelpers[i];
						if (sinkHelper.m_OnSearchDeleteDelegate != null && sinkHelper.m_OnSearchDeleteDelegate.Equals(handler))
						{
							this.m_aEventSinkHelpers.RemoveAt(i);
							this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
							// count is the size before RemoveAt, so 1 means the list just became
							// empty. Example: with [searchAdd a, folderAdd b], removing a sees
							// count 2 and keeps the connection; removing b then sees 1 and
							// releases it.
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

		public void add_OnSearchUpdate(IFolderEvents_OnSearchUpdateEventHandler handler)
		{
			Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}
				IFolderEvents_SinkHelper sinkHelper = new IFolderEvents_SinkHelper();
				int dwCookie = 0;
				this.m_ConnectionPoint.Advise(sinkHelper, out dwCookie);
				sinkHelper.m_dwCookie = dwCookie;
				// Only the search-update field is set, so remove_OnSearchUpdate can find this
				// helper and the other remove_ methods pass over it.
				sinkHelper.m_OnSearchUpdateDelegate = handler;
				this.m_aEventSinkHelpers.Add(sinkHelper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// The null test skips helpers subscribed for the other five events before Equals is
		/// called.
		/// </summary>
		public void remove_OnSearchUpdate(IFolderEvents_OnSearchUpdateEventHandler handler)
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
						IFolderEvents_SinkHelper sinkHelper = (IFolderEvents_SinkHelper)this.m_aEventSinkHelpers[i];
						if (sinkHelper.m_OnSearchUpdateDelegate != null && sinkHelper.m_OnSearchUpdateDelegate.Equals(handler))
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

		/// <summary>
		/// If earlier removals emptied the list and released the connection point, this call reruns
		/// Init and gets a fresh connection point and list before advising.
		/// </summary>
		public void add_OnSearchAdd(IFolderEvents_OnSearchAddEventHandler handler)
		{
			Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}
				IFolderEvents_SinkHelper sinkHelper = new IFolderEvents_SinkHelper();
				int dwCookie = 0;
				this.m_ConnectionPoint.Advise(sinkHelper, out dwCookie);
				sinkHelper.m_dwCookie = dwCookie;
				sinkHelper.m_OnSearchAddDelegate = handler;
				this.m_aEventSinkHelpers.Add(sinkHelper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// A handler subscribed twice, say [searchAdd h, searchAdd h], leaves one helper after one
		/// call: index 0 is removed and the loop stops, so a second call is needed.
		/// </summary>
		public void remove_OnSearchAdd(IFolderEvents_OnSearchAddEventHandler handler)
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
						IFolderEvents_SinkHelper sinkHelper = (IFolderEvents_SinkHelper)this.m_aEventSinkHelpers[i];
						if (sinkHelper.m_OnSearchAddDelegate != null && sinkHelper.m_OnSearchAddDelegate.Equals(handler))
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

		/// <summary>
		/// Subscribing the same handler for folder delete and folder update creates two helpers,
		/// and each is removed only by its own event's remove_ method.
		/// </summary>
		public void add_OnFolderDelete(IFolderEvents_OnFolderDeleteEventHandler handler)
		{
			Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}
				IFolderEvents_SinkHelper sinkHelper = new IFolderEvents_SinkHelper();
				int dwCookie = 0;
				this.m_ConnectionPoint.Advise(sinkHelper, out dwCookie);
				sinkHelper.m_dwCookie = dwCookie;
				sinkHelper.m_OnFolderDeleteDelegate = handler;
				this.m_aEventSinkHelpers.Add(sinkHelper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}

		public void remove_OnFolderDelete(IFolderEvents_OnFolderDeleteEventHandler handler)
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
						IFolderEvents_SinkHelper sinkHelper = (IFolderEvents_SinkHelper)this.m_aEventSinkHelpers[i];
						if (sinkHelper.m_OnFolderDeleteDelegate != null && sinkHelper.m_OnFolderDeleteDelegate.Equals(handler))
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

		public void add_OnFolderUpdate(IFolderEvents_OnFolderUpdateEventHandler handler)
		{
			Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}
				IFolderEvents_SinkHelper sinkHelper = new IFolderEvents_SinkHelper();
				int dwCookie = 0;
				this.m_ConnectionPoint.Advise(sinkHelper, out dwCookie);
				sinkHelper.m_dwCookie = dwCookie;
				sinkHelper.m_OnFolderUpdateDelegate = handler;
				this.m_aEventSinkHelpers.Add(sinkHelper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Unadvise runs after RemoveAt. If it throws, the helper is already out of the list, and
		/// the finally block still releases the lock.
		/// </summary>
		public void remove_OnFolderUpdate(IFolderEvents_OnFolderUpdateEventHandler handler)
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
						IFolderEvents_SinkHelper sinkHelper = (IFolderEvents_SinkHelper)this.m_aEventSinkHelpers[i];
						if (sinkHelper.m_OnFolderUpdateDelegate != null && sinkHelper.m_OnFolderUpdateDelegate.Equals(handler))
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

		public void add_OnFolderAdd(IFolderEvents_OnFolderAddEventHandler handler)
		{
			Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}
				IFolderEvents_SinkHelper sinkHelper = new IFolderEvents_SinkHelper();
				int dwCookie = 0;
				this.m_ConnectionPoint.Advise(sinkHelper, out dwCookie);
				sinkHelper.m_dwCookie = dwCookie;
				sinkHelper.m_OnFolderAddDelegate = handler;
				this.m_aEventSinkHelpers.Add(sinkHelper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}

		public void remove_OnFolderAdd(IFolderEvents_OnFolderAddEventHandler handler)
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
						IFolderEvents_SinkHelper sinkHelper = (IFolderEvents_SinkHelper)this.m_aEventSinkHelpers[i];
						if (sinkHelper.m_OnFolderAddDelegate != null && sinkHelper.m_OnFolderAddDelegate.Equals(handler))
						{
							this.m_aEventSinkHelpers.RemoveAt(i);
							this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
							// Releasing the connection point drops this provider's reference to
							// it. The container reference is kept, so a later add_ can look the
							// connection point up again.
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

		/// <summary>
		/// Only the container is stored here; no COM call is made until a handler is added.
		/// </summary>
		public IFolderEvents_EventProvider(object container)
		{
			this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer)container;
		}

		/// <summary>
		/// Calls the class's Finalize directly, then marks the instance so the GC does not finalize
		/// it again.
		/// </summary>
		public void Dispose()
		{
			this.Finalize();
			GC.SuppressFinalize(this);
		}
	}
}
