/*
 * Connects managed event handlers to a COM object's connection point for the build event
 * interface, so .NET code can subscribe to its OnBuildEnd, OnBuildProgress, OnBuildStatus,
 * OnBuildError and OnBuildStart callbacks. The constructor only stores the connection point
 * container. The first add locates the connection point through Init. Each add then creates its
 * own sink helper, advises it and keeps it in a list with its cookie. Each remove unadvises the
 * matching sink, and removing the last one releases the connection point so a later add starts
 * over. All add and remove calls lock on the instance.
 */
namespace DeploymentLib
{
	using System;
	using System.Runtime.InteropServices;
	using System.Collections;
	using System.Reflection;
	using System.Threading;

	#pragma warning disable 108

	#region EventProvider helper class for Event: IVsdDeployableBuildEvent

	internal sealed partial class IVsdDeployableBuildEvent_EventProvider : IVsdDeployableBuildEvent_Event, IDisposable
	{
		/// <summary>
		/// Set once by the constructor and used only by Init to look up the connection point.
		/// </summary>
		private UCOMIConnectionPointContainer m_ConnectionPointContainer;
		/// <summary>
		/// Holds one sink helper per subscription; it is null before the first add and again after
		/// the last sink is removed.
		/// </summary>
		private ArrayList m_aEventSinkHelpers;
		/// <summary>
		/// Null means no connection is open, which is the condition that makes an add method call
		/// Init first.
		/// </summary>
		private UCOMIConnectionPoint m_ConnectionPoint = null;

		/// <summary>
		/// Opens the connection lazily, under the caller's lock, and resets the sink list so it
		/// matches the new connection point.
		/// </summary>
		private void Init()
		{
			UCOMIConnectionPoint tmp;

			Guid g_IID_IVsdDeployableBuildEvent = new Guid(
				0xC42C52BD, 0xB1AC, 0x4FD0, 0x88, 0x51,
				0x68, 0x71, 0x62, 0x93, 0xB0, 0x92);

			// Asks the container for the connection point of the event interface identified by
			// this IID.
			m_ConnectionPointContainer.FindConnectionPoint(ref g_IID_IVsdDeployableBuildEvent, out tmp);
			this.m_ConnectionPoint = tmp;
			this.m_aEventSinkHelpers = new ArrayList();
		}

		public void add_OnBuildEnd(IVsdDeployableBuildEvent_OnBuildEndEventHandler value)
		{
			// Locking on the instance makes the null check, Init and the list update a single step
			// relative to other add and remove calls.
			Monitor.Enter(this);
			try	
			{
				if(null == this.m_ConnectionPoint)
					this.Init();

				IVsdDeployableBuildEvent_SinkHelper oSink = 
					new IVsdDeployableBuildEvent_SinkHelper();

				int cookie = 0;
				// Each subscription gets its own Advise and cookie, so adding the same delegate
				// twice registers two separate sinks on the COM side.
				m_ConnectionPoint.Advise(oSink, out cookie);
				// The cookie is stored on the sink because Unadvise in the remove methods needs it
				// to detach exactly this sink.
				oSink.m_dwCookie = cookie;
				oSink.m_OnBuildEndDelegate = value;
				this.m_aEventSinkHelpers.Add(oSink);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}

		public void remove_OnBuildEnd(IVsdDeployableBuildEvent_OnBuildEndEventHandler value)
		{
			Monitor.Enter(this);
			try	
			{
				// The count is taken before any removal; a null list, meaning no connection, gives
				// 0, so the loop is skipped and nothing happens.
				int len = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;

				for(int i = 0; i < len; i++)
				{
			
					IVsdDeployableBuildEvent_SinkHelper oSink = 
						(IVsdDeployableBuildEvent_SinkHelper)this.m_aEventSinkHelpers[i];
			
					// Only sinks created for OnBuildEnd have this field set, so sinks belonging to
					// other events are skipped even if they wrap the same delegate.
					if(null != oSink.m_OnBuildEndDelegate && oSink.m_OnBuildEndDelegate.Equals(value))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(oSink.m_dwCookie);

						// The count taken before RemoveAt tells whether this was the last sink:
						// with len 1 the list is now empty, so the connection point is released
						// and both fields are nulled, and the next add will call Init again; with
						// len 3, two sinks remain and the connection stays open.
						if(len <= 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}

						// Stops after the first match, so if the same delegate was added twice,
						// one remove detaches only one of its sinks.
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
		/// Works like add_OnBuildEnd but stores the handler in the sink's OnBuildProgress field.
		/// </summary>
		public void add_OnBuildProgress(IVsdDeployableBuildEvent_OnBuildProgressEventHandler value)
		{
			Monitor.Enter(this);
			try	
			{
				if(null == this.m_ConnectionPoint)
					this.Init();

				IVsdDeployableBuildEvent_SinkHelper oSink = 
					new IVsdDeployableBuildEvent_SinkHelper();

				int cookie = 0;
				m_ConnectionPoint.Advise(oSink, out cookie);
				oSink.m_dwCookie = cookie;
				oSink.m_OnBuildProgressDelegate = value;
				this.m_aEventSinkHelpers.Add(oSink);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Works like remove_OnBuildEnd, matching only on the sink's OnBuildProgress field.
		/// </summary>
		public void remove_OnBuildProgress(IVsdDeployableBuildEvent_OnBuildProgressEventHandler value)
		{
			Monitor.Enter(this);
			try	
			{
				int len = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;

				for(int i = 0; i < len; i++)
				{
			
					IVsdDeployableBuildEvent_SinkHelper oSink = 
						(IVsdDeployableBuildEvent_SinkHelper)this.m_aEventSinkHelpers[i];
			
					if(null != oSink.m_OnBuildProgressDelegate && oSink.m_OnBuildProgressDelegate.Equals(value))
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
		/// Works like add_OnBuildEnd but stores the handler in the sink's OnBuildStatus field.
		/// </summary>
		public void add_OnBuildStatus(IVsdDeployableBuildEvent_OnBuildStatusEventHandler value)
		{
			Monitor.Enter(this);
			try	
			{
				if(null == this.m_ConnectionPoint)
					this.Init();

				IVsdDeployableBuildEvent_SinkHelper oSink = 
					new IVsdDeployableBuildEvent_SinkHelper();

				int cookie = 0;
				m_ConnectionPoint.Advise(oSink, out cookie);
				oSink.m_dwCookie = cookie;
				oSink.m_OnBuildStatusDelegate = value;
				this.m_aEventSinkHelpers.Add(oSink);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}

		public void remove_OnBuildStatus(IVsdDeployableBuildEvent_OnBuildStatusEventHandler value)
		{
			Monitor.Enter(this);
			try	
			{
				int len = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;

				for(int i = 0; i < len; i++)
				{
			
					IVsdDeployableBuildEvent_SinkHelper oSink = 
						(IVsdDeployableBuildEvent_SinkHelper)this.m_aEventSinkHelpers[i];
			
					if(null != oSink.m_OnBuildStatusDelegate && oSink.m_OnBuildStatusDelegate.Equals(value))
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
		/// Works like add_OnBuildEnd but stores the handler in the sink's OnBuildError field.
		/// </summary>
		public void add_OnBuildError(IVsdDeployableBuildEvent_OnBuildErrorEventHandler value)
		{
			Monitor.Enter(this);
			try	
			{
				if(null == this.m_ConnectionPoint)
					this.Init();

				IVsdDeployableBuildEvent_SinkHelper oSink = 
					new IVsdDeployableBuildEvent_SinkHelper();

				int cookie = 0;
				m_ConnectionPoint.Advise(oSink, out cookie);
				oSink.m_dwCookie = cookie;
				oSink.m_OnBuildErrorDelegate = value;
				this.m_aEventSinkHelpers.Add(oSink);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}

		public void remove_OnBuildError(IVsdDeployableBuildEvent_OnBuildErrorEventHandler value)
		{
			Monitor.Enter(this);
			try	
			{
				int len = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;

				for(int i = 0; i < len; i++)
				{
			
					IVsdDeployableBuildEvent_SinkHelper oSink = 
						(IVsdDeployableBuildEvent_SinkHelper)this.m_aEventSinkHelpers[i];
			
					if(null != oSink.m_OnBuildErrorDelegate && oSink.m_OnBuildErrorDelegate.Equals(value))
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
		/// Works like add_OnBuildEnd but stores the handler in the sink's OnBuildStart field.
		/// </summary>
		public void add_OnBuildStart(IVsdDeployableBuildEvent_OnBuildStartEventHandler value)
		{
			Monitor.Enter(this);
			try	
			{
				if(null == this.m_ConnectionPoint)
					this.Init();

				IVsdDeployableBuildEvent_SinkHelper oSink = 
					new IVsdDeployableBuildEvent_SinkHelper();

				int cookie = 0;
				m_ConnectionPoint.Advise(oSink, out cookie);
				oSink.m_dwCookie = cookie;
				oSink.m_OnBuildStartDelegate = value;
				this.m_aEventSinkHelpers.Add(oSink);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}

		public void remove_OnBuildStart(IVsdDeployableBuildEvent_OnBuildStartEventHandler value)
		{
			Monitor.Enter(this);
			try	
			{
				int len = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;

				for(int i = 0; i < len; i++)
				{
			
					IVsdDeployableBuildEvent_SinkHelper oSink = 
						(IVsdDeployableBuildEvent_SinkHelper)this.m_aEventSinkHelpers[i];
			
					if(null != oSink.m_OnBuildStartDelegate && oSink.m_OnBuildStartDelegate.Equals(value))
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

		public IVsdDeployableBuildEvent_EventProvider(Object container)
		{
			// The cast throws InvalidCastException if the object does not implement the container
			// interface; no connection is made until the first add.
			m_ConnectionPointContainer = (UCOMIConnectionPointContainer)container;
		}
		public void Dispose()
		{
			// Invokes the Finalize method found on object against this instance through
			// reflection, then stops the garbage collector from finalizing it later.
			typeof(object).GetMethod("Finalize", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(this, null);
			GC.SuppressFinalize(this);
		}
	}
	#endregion
}
