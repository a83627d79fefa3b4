/*
 * Connects managed handlers for the OnRemoveObject, OnModifyObject and OnAddObject callbacks to a
 * COM object's connection point for the collection event interface. The connection point is found
 * lazily on the first add. Every add advises a new sink helper and keeps it, along with its
 * cookie, in a list. Removes unadvise the first sink whose delegate for that event matches, and
 * after the last sink is removed the connection point is released so a later add reconnects. All
 * add and remove calls lock on the instance.
 */
namespace DeploymentLib
{
	using System;
	using System.Runtime.InteropServices;
	using System.Collections;
	using System.Reflection;
	using System.Threading;

	#pragma warning disable 108

	#region EventProvider helper class for Event: IVsdManagedCollectionEvent

	internal sealed partial class IVsdManagedCollectionEvent_EventProvider : IVsdManagedCollectionEvent_Event, IDisposable
	{
		private UCOMIConnectionPointContainer m_ConnectionPointContainer;
		private ArrayList m_aEventSinkHelpers;
		/// <summary>
		/// Null means not connected; every add method checks this field to decide whether Init must
		/// run.
		/// </summary>
		private UCOMIConnectionPoint m_ConnectionPoint = null;

		/// <summary>
		/// Called only with the instance lock held, and only when no connection point is open.
		/// </summary>
		private void Init()
		{
			UCOMIConnectionPoint tmp;

			Guid g_IID_IVsdManagedCollectionEvent = new Guid(
				0xA8F75401, 0x0749, 0x48CD, 0x89, 0x0F,
				0x20, 0x5E, 0xAE, 0x9E, 0xF9, 0x0F);

			// Looks up the connection point for the event interface identified by this IID.
			m_ConnectionPointContainer.FindConnectionPoint(ref g_IID_IVsdManagedCollectionEvent, out tmp);
			this.m_ConnectionPoint = tmp;
			this.m_aEventSinkHelpers = new ArrayList();
		}

		public void add_OnRemoveObject(IVsdManagedCollectionEvent_OnRemoveObjectEventHandler value)
		{
			Monitor.Enter(this);
			try	
			{
				if(null == this.m_ConnectionPoint)
					this.Init();

				IVsdManagedCollectionEvent_SinkHelper oSink = 
					new IVsdManagedCollectionEvent_SinkHelper();

				int cookie = 0;
				// A separate Advise per handler means each subscription has its own cookie, and
				// duplicates become separate sinks.
				m_ConnectionPoint.Advise(oSink, out cookie);
				oSink.m_dwCookie = cookie;
				oSink.m_OnRemoveObjectDelegate = value;
				this.m_aEventSinkHelpers.Add(oSink);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Holding the lock keeps the list, the count and the connection point consistent while a
		/// sink is removed.
		/// </summary>
		public void remove_OnRemoveObject(IVsdManagedCollectionEvent_OnRemoveObjectEventHandler value)
		{
			Monitor.Enter(this);
			try	
			{
				int len = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;

				for(int i = 0; i < len; i++)
				{
			
					IVsdManagedCollectionEvent_SinkHelper oSink = 
						(IVsdManagedCollectionEvent_SinkHelper)this.m_aEventSinkHelpers[i];
			
					// Only sinks created for OnRemoveObject have this delegate set, so sinks for
					// the other two events never match here.
					if(null != oSink.m_OnRemoveObjectDelegate && oSink.m_OnRemoveObjectDelegate.Equals(value))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(oSink.m_dwCookie);

						// If the list held a single sink before RemoveAt, for example a count of
						// 1, it is now empty, so the connection point is released and both fields
						// reset to their state before Init.
						if(len <= 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}

						// Only the first matching sink is removed.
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
		/// Same steps as add_OnRemoveObject, storing the handler in the sink's OnModifyObject
		/// field.
		/// </summary>
		public void add_OnModifyObject(IVsdManagedCollectionEvent_OnModifyObjectEventHandler value)
		{
			Monitor.Enter(this);
			try	
			{
				if(null == this.m_ConnectionPoint)
					this.Init();

				IVsdManagedCollectionEvent_SinkHelper oSink = 
					new IVsdManagedCollectionEvent_SinkHelper();

				int cookie = 0;
				m_ConnectionPoint.Advise(oSink, out cookie);
				oSink.m_dwCookie = cookie;
				oSink.m_OnModifyObjectDelegate = value;
				this.m_aEventSinkHelpers.Add(oSink);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}

		public void remove_OnModifyObject(IVsdManagedCollectionEvent_OnModifyObjectEventHandler value)
		{
			Monitor.Enter(this);
			try	
			{
				int len = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;

				for(int i = 0; i < len; i++)
				{
			
					IVsdManagedCollectionEvent_SinkHelper oSink = 
						(IVsdManagedCollectionEvent_SinkHelper)this.m_aEventSinkHelpers[i];
			
					if(null != oSink.m_OnModifyObjectDelegate && oSink.m_OnModifyObjectDelegate.Equals(value))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(oSink.m_dwCookie);

						if(len <= 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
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
		/// Same steps as add_OnRemoveObject, storing the handler in the sink's OnAddObject field.
		/// </summary>
		public void add_OnAddObject(IVsdManagedCollectionEvent_OnAddObjectEventHandler value)
		{
			Monitor.Enter(this);
			try	
			{
				if(null == this.m_ConnectionPoint)
					this.Init();

				IVsdManagedCollectionEvent_SinkHelper oSink = 
					new IVsdManagedCollectionEvent_SinkHelper();

				int cookie = 0;
				m_ConnectionPoint.Advise(oSink, out cookie);
				oSink.m_dwCookie = cookie;
				oSink.m_OnAddObjectDelegate = value;
				this.m_aEventSinkHelpers.Add(oSink);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}

		public void remove_OnAddObject(IVsdManagedCollectionEvent_OnAddObjectEventHandler value)
		{
			Monitor.Enter(this);
			try	
			{
				int len = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;

				for(int i = 0; i < len; i++)
				{
			
					IVsdManagedCollectionEvent_SinkHelper oSink = 
						(IVsdManagedCollectionEvent_SinkHelper)this.m_aEventSinkHelpers[i];
			
					if(null != oSink.m_OnAddObjectDelegate && oSink.m_OnAddObjectDelegate.Equals(value))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(oSink.m_dwCookie);

						if(len <= 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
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

		public IVsdManagedCollectionEvent_EventProvider(Object container)
		{
			// Only the container is stored here; a wrong object type fails at this cast.
			m_ConnectionPointContainer = (UCOMIConnectionPointContainer)container;
		}
		public void Dispose()
		{
			// Calls object's Finalize on this instance through reflection, then suppresses later
			// finalization.
			typeof(object).GetMethod("Finalize", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(this, null);
			GC.SuppressFinalize(this);
		}
	}
	#endregion
}
