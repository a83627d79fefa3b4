/*
 * Exposes a COM object's outgoing events as .NET add and remove handler methods by connecting one
 * sink helper object per subscribed handler to the object's connection point. The connection point
 * is looked up lazily on the first add. Each add advises a new helper and records its cookie. Each
 * remove finds the first helper holding an equal delegate, unadvises it by that cookie and drops
 * it from the list. When the last helper goes, the connection point is released and the shared
 * fields are cleared, so a later add repeats the lookup; every add and remove locks on the
 * instance while touching this shared state.
 */
using System ;
using System.Collections ;
using System.Runtime.InteropServices ;

namespace AlroTec
{
	[ClassInterface(ClassInterfaceType.None)]
	internal sealed partial class _IZenvodorIRViewerEvents_EventProvider : _IZenvodorIRViewerEvents_Event, IDisposable
	{
		/// <summary>
		/// Source object passed to the constructor; it is used only in Init to find the connection
		/// point.
		/// </summary>
		private UCOMIConnectionPointContainer m_ConnectionPointContainer;
		/// <summary>
		/// Helpers currently advised, one per subscribed handler; null before the first add and
		/// again after the last remove, which the remove methods treat as empty.
		/// </summary>
		private ArrayList m_aEventSinkHelpers;
		/// <summary>
		/// Null means Init has not run yet or everything was unadvised; AdviseSinkHelper checks it
		/// to decide whether to look the connection point up again.
		/// </summary>
		private UCOMIConnectionPoint m_ConnectionPoint;

		public _IZenvodorIRViewerEvents_EventProvider(object ContainerObject)
		{
			// The cast throws InvalidCastException if the object does not implement the container
			// interface, so a wrong object fails here rather than at the first subscription.
			m_ConnectionPointContainer = (UCOMIConnectionPointContainer)ContainerObject;
		}

		private void Init()
		{
			UCOMIConnectionPoint connectionPoint = null;
			// This Guid is the interface ID handed to FindConnectionPoint to select which outgoing
			// interface to connect to.
			Guid eventsGuid = new Guid(new byte[] { 37, 247, 167, 89, 255, 86, 152, 72, 138, 220, 166, 216, 32, 220, 49, 206 });
			m_ConnectionPointContainer.FindConnectionPoint(ref eventsGuid, out connectionPoint);
			m_ConnectionPoint = connectionPoint;
			// A fresh empty list is safe here because Init only runs when the connection point is
			// null, which is exactly when the list is null too.
			m_aEventSinkHelpers = new ArrayList();
		}

		private _IZenvodorIRViewerEvents_SinkHelper AdviseSinkHelper()
		{
			if (m_ConnectionPoint == null)
			{
				Init();
			}
			_IZenvodorIRViewerEvents_SinkHelper sinkHelper = new _IZenvodorIRViewerEvents_SinkHelper();
			int cookie = 0;
			// Each call makes a separate connection, so every handler gets its own cookie; it is
			// kept on the helper because Unadvise needs it later.
			m_ConnectionPoint.Advise(sinkHelper, out cookie);
			sinkHelper.m_dwCookie = cookie;
			return sinkHelper;
		}

		/// <summary>
		/// The count is the list size before removal, as read by the caller. With two helpers
		/// (count 2), one is unadvised and the connection point stays; with one (count 1), the
		/// connection point is also released.
		/// </summary>
		private void UnadviseSinkHelper(int index, int count)
		{
			_IZenvodorIRViewerEvents_SinkHelper sinkHelper = (_IZenvodorIRViewerEvents_SinkHelper)m_aEventSinkHelpers[index];
			m_aEventSinkHelpers.RemoveAt(index);
			m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
			if (count <= 1)
			{
				// Releasing and nulling here makes the next add call Init again instead of using a
				// released object.
				Marshal.ReleaseComObject(m_ConnectionPoint);
				m_ConnectionPoint = null;
				m_aEventSinkHelpers = null;
			}
		}

		public void remove_DrawToolChanged(_IZenvodorIRViewerEvents_DrawToolChangedEventHandler handler)
		{
			lock (this)
			{
				// With no subscriptions the list is null, count is 0 and the loop is skipped, so
				// removing an unknown handler does nothing.
				int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				for (int i = 0; i < count; i++)
				{
					_IZenvodorIRViewerEvents_SinkHelper sinkHelper = (_IZenvodorIRViewerEvents_SinkHelper)m_aEventSinkHelpers[i];
					// Delegate Equals matches on target and method, and only the first match is
					// removed, so a handler added twice needs two removes.
					if (sinkHelper.m_DrawToolChangedDelegate != null && sinkHelper.m_DrawToolChangedDelegate.Equals(handler))
					{
						UnadviseSinkHelper(i, count);
						// Breaking is required as well as intended: the list has shrunk, so count
						// no longer matches it.
						break;
					}
				}
			}
		}

		public void add_DrawToolChanged(_IZenvodorIRViewerEvents_DrawToolChangedEventHandler handler)
		{
			lock (this)
			{
				// AdviseSinkHelper runs Init on first use, which guarantees the list exists before
				// Add.
				_IZenvodorIRViewerEvents_SinkHelper sinkHelper = AdviseSinkHelper();
				sinkHelper.m_DrawToolChangedDelegate = handler;
				m_aEventSinkHelpers.Add(sinkHelper);
			}
		}

		public void remove_FlyingSpotChanged(_IZenvodorIRViewerEvents_FlyingSpotChangedEventHandler handler)
		{
			lock (this)
			{
				int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				for (int i = 0; i < count; i++)
				{
					_IZenvodorIRViewerEvents_SinkHelper sinkHelper = (_IZenvodorIRViewerEvents_SinkHelper)m_aEventSinkHelpers[i];
					if (sinkHelper.m_FlyingSpotChangedDelegate != null && sinkHelper.m_FlyingSpotChangedDelegate.Equals(handler))
					{
						UnadviseSinkHelper(i, count);
						break;
					}
				}
			}
		}

		public void add_FlyingSpotChanged(_IZenvodorIRViewerEvents_FlyingSpotChangedEventHandler handler)
		{
			lock (this)
			{
				_IZenvodorIRViewerEvents_SinkHelper sinkHelper = AdviseSinkHelper();
				// As with the other events, a helper carries only this one delegate, so each
				// subscription maps to exactly one connection.
				sinkHelper.m_FlyingSpotChangedDelegate = handler;
				m_aEventSinkHelpers.Add(sinkHelper);
			}
		}

		public void remove_DoubleClick(_IZenvodorIRViewerEvents_DoubleClickEventHandler handler)
		{
			lock (this)
			{
				int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				for (int i = 0; i < count; i++)
				{
					_IZenvodorIRViewerEvents_SinkHelper sinkHelper = (_IZenvodorIRViewerEvents_SinkHelper)m_aEventSinkHelpers[i];
					if (sinkHelper.m_DoubleClickDelegate != null && sinkHelper.m_DoubleClickDelegate.Equals(handler))
					{
						UnadviseSinkHelper(i, count);
						break;
					}
				}
			}
		}

		public void add_DoubleClick(_IZenvodorIRViewerEvents_DoubleClickEventHandler handler)
		{
			lock (this)
			{
				_IZenvodorIRViewerEvents_SinkHelper sinkHelper = AdviseSinkHelper();
				// Adding stores the handler on the new helper; removal later finds it by comparing
				// this field.
				sinkHelper.m_DoubleClickDelegate = handler;
				m_aEventSinkHelpers.Add(sinkHelper);
			}
		}

		public void remove_LeftClick(_IZenvodorIRViewerEvents_LeftClickEventHandler handler)
		{
			lock (this)
			{
				int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				for (int i = 0; i < count; i++)
				{
					_IZenvodorIRViewerEvents_SinkHelper sinkHelper = (_IZenvodorIRViewerEvents_SinkHelper)m_aEventSinkHelpers[i];
					if (sinkHelper.m_LeftClickDelegate != null && sinkHelper.m_LeftClickDelegate.Equals(handler))
					{
						UnadviseSinkHelper(i, count);
						break;
					}
				}
			}
		}

		public void add_LeftClick(_IZenvodorIRViewerEvents_LeftClickEventHandler handler)
		{
			lock (this)
			{
				_IZenvodorIRViewerEvents_SinkHelper sinkHelper = AdviseSinkHelper();
				// Same advise-then-record sequence; the helper is listed only after Advise
				// succeeded, so a failing Advise leaves no stray entry.
				sinkHelper.m_LeftClickDelegate = handler;
				m_aEventSinkHelpers.Add(sinkHelper);
			}
		}

		public void remove_MouseWheel(_IZenvodorIRViewerEvents_MouseWheelEventHandler handler)
		{
			lock (this)
			{
				int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				for (int i = 0; i < count; i++)
				{
					_IZenvodorIRViewerEvents_SinkHelper sinkHelper = (_IZenvodorIRViewerEvents_SinkHelper)m_aEventSinkHelpers[i];
					if (sinkHelper.m_MouseWheelDelegate != null && sinkHelper.m_MouseWheelDelegate.Equals(handler))
					{
						UnadviseSinkHelper(i, count);
						break;
					}
				}
			}
		}

		public void add_MouseWheel(_IZenvodorIRViewerEvents_MouseWheelEventHandler handler)
		{
			lock (this)
			{
				_IZenvodorIRViewerEvents_SinkHelper sinkHelper = AdviseSinkHelper();
				sinkHelper.m_MouseWheelDelegate = handler;
				m_aEventSinkHelpers.Add(sinkHelper);
			}
		}

		public void remove_RightClick(_IZenvodorIRViewerEvents_RightClickEventHandler handler)
		{
			lock (this)
			{
				int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				for (int i = 0; i < count; i++)
				{
					_IZenvodorIRViewerEvents_SinkHelper sinkHelper = (_IZenvodorIRViewerEvents_SinkHelper)m_aEventSinkHelpers[i];
					// Helpers for other events have this field null, so the null check skips them.
					if (sinkHelper.m_RightClickDelegate != null && sinkHelper.m_RightClickDelegate.Equals(handler))
					{
						UnadviseSinkHelper(i, count);
						break;
					}
				}
			}
		}

		public void add_RightClick(_IZenvodorIRViewerEvents_RightClickEventHandler handler)
		{
			lock (this)
			{
				_IZenvodorIRViewerEvents_SinkHelper sinkHelper = AdviseSinkHelper();
				sinkHelper.m_RightClickDelegate = handler;
				m_aEventSinkHelpers.Add(sinkHelper);
			}
		}

		public void remove_AnalysisUpdated(_IZenvodorIRViewerEvents_AnalysisUpdatedEventHandler handler)
		{
			lock (this)
			{
				int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				for (int i = 0; i < count; i++)
				{
					_IZenvodorIRViewerEvents_SinkHelper sinkHelper = (_IZenvodorIRViewerEvents_SinkHelper)m_aEventSinkHelpers[i];
					// A match unadvises the whole helper, which holds only this handler, so no
					// other subscription is affected.
					if (sinkHelper.m_AnalysisUpdatedDelegate != null && sinkHelper.m_AnalysisUpdatedDelegate.Equals(handler))
					{
						UnadviseSinkHelper(i, count);
						break;
					}
				}
			}
		}

		public void add_AnalysisUpdated(_IZenvodorIRViewerEvents_AnalysisUpdatedEventHandler handler)
		{
			lock (this)
			{
				_IZenvodorIRViewerEvents_SinkHelper sinkHelper = AdviseSinkHelper();
				sinkHelper.m_AnalysisUpdatedDelegate = handler;
				m_aEventSinkHelpers.Add(sinkHelper);
			}
		}

		public void remove_ImageUpdated(_IZenvodorIRViewerEvents_ImageUpdatedEventHandler handler)
		{
			lock (this)
			{
				int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				for (int i = 0; i < count; i++)
				{
					_IZenvodorIRViewerEvents_SinkHelper sinkHelper = (_IZenvodorIRViewerEvents_SinkHelper)m_aEventSinkHelpers[i];
					// If a handler is not found, the list and connection point are left untouched.
					if (sinkHelper.m_ImageUpdatedDelegate != null && sinkHelper.m_ImageUpdatedDelegate.Equals(handler))
					{
						UnadviseSinkHelper(i, count);
						break;
					}
				}
			}
		}

		public void add_ImageUpdated(_IZenvodorIRViewerEvents_ImageUpdatedEventHandler handler)
		{
			lock (this)
			{
				_IZenvodorIRViewerEvents_SinkHelper sinkHelper = AdviseSinkHelper();
				sinkHelper.m_ImageUpdatedDelegate = handler;
				m_aEventSinkHelpers.Add(sinkHelper);
			}
		}

		public void Dispose()
		{
			// Dispose runs the class's Finalize cleanup directly and then suppresses finalization
			// so the garbage collector does not run it a second time.
			Finalize();
			GC.SuppressFinalize(this);
		}
	}
}
