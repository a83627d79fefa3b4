#pragma warning disable 1591

using System;
using System.Collections;
using System.Reflection;
using System.Runtime.InteropServices;
using System.Threading;

namespace ComCtl3
{
	// Define the helper class that provides the Connection Point implementation.
	internal sealed partial class __CoolBar_EventProvider : __CoolBar_Event, IDisposable
	{
		/// <summary>
		/// Set once by the constructor. The connection point itself is only looked up on the first
		/// add.
		/// </summary>
		private UCOMIConnectionPointContainer m_ConnectionPointContainer;
		/// <summary>
		/// Holds one helper per successful add call, in add order. It is null before the first add
		/// and again after the last helper is removed, always together with m_ConnectionPoint.
		/// </summary>
		private ArrayList   m_aEventSinkHelpers;

		// The UCOMIConnectionPoint for the sink interface.
		private UCOMIConnectionPoint m_ConnectionPoint;

		// Internal helper to find the Object's UCOMIConnectionPoint.
		private void Init()
		{
			// Get the UCOMIConnectionPoint for the sink interface.
			UCOMIConnectionPoint connectionPoint = null;
			// Identifies the event interface to look up. If the container has no such point,
			// FindConnectionPoint throws, so m_ConnectionPoint and the list both stay null.
			Guid                     riid = new Guid(new byte[] { 150, 29, 145, 56, 72, 228, 208, 17, 132, 163, 0, 221, 1, 16, 65, 89 });
			m_ConnectionPointContainer.FindConnectionPoint(ref riid, out connectionPoint);
			m_ConnectionPoint = connectionPoint;

			// Object supports multiple sinks so allocate a dynamic array.
			m_aEventSinkHelpers = new ArrayList();
		}

		/// <summary>
		/// Every call advises a new helper, even for a handler already added. Adding the same
		/// handler twice therefore delivers each event to it twice and needs two removes. The
		/// monitor on this serializes all add and remove methods, because they share the list and
		/// the connection point.
		/// </summary>
		public void add_HeightChanged(__CoolBar_HeightChangedEventHandler NewSink)
		{
			Monitor.Enter(this);
			try
			{
				// If this is the first sink then find the UCOMIConnectionPoint
				// for the sink type supported.
		    	if (m_ConnectionPoint == null)
					Init();

				// Create a new sink and add it to the connection point.
				__CoolBar_SinkHelper helper = new __CoolBar_SinkHelper();
				int dwCookie = 0;
				// If Advise throws, the helper never reaches the list and the finally still
				// releases the lock. The cookie is kept because Unadvise needs it to end exactly
				// this connection.
				m_ConnectionPoint.Advise(helper, out dwCookie);
				helper.m_dwCookie = dwCookie;
		    	// The delegate is set only after Advise, so an event arriving in between finds it
		    	// null and is dropped.
		    	helper.m_HeightChangedDelegate = NewSink;
                m_aEventSinkHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Removes only the first helper whose delegate equals RemoveSink, meaning the same method
		/// and target. An unknown handler, or a call when nothing is connected, changes nothing.
		/// </summary>
		public void remove_HeightChanged(__CoolBar_HeightChangedEventHandler RemoveSink)
		{
			Monitor.Enter(this);
			try
			{
				// This shouldn't happen but do nothing in this case.
				int iCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				// Covers a null list, which is the state before the first add and after the last
				// removal.
				if (0 >= iCount)
					return;

				// Search for the sink in the internal list.
				int index = 0;
				while (iCount > index)
				{
					__CoolBar_SinkHelper helper = (__CoolBar_SinkHelper) m_aEventSinkHelpers[index];
                    // Helpers created for other events hold null here and are skipped.
                    if (helper.m_HeightChangedDelegate == null || !helper.m_HeightChangedDelegate.Equals(RemoveSink))
                    {
                        index += 1;
                        continue;
                    }

		    		// Remove the sink.
					m_aEventSinkHelpers.RemoveAt(index);
					// RemoveAt runs first, so the helper leaves the list even if Unadvise throws.
					m_ConnectionPoint.Unadvise(helper.m_dwCookie);
					
					// If removing the last one then release the connection point.
					if (1 == iCount)
					{
						// iCount was read before RemoveAt, so 1 means the list is now empty.
						// Releasing the point and nulling both fields restores the initial state,
						// so the next add calls Init again.
						Marshal.ReleaseComObject(m_ConnectionPoint);
						m_ConnectionPoint = null;
						m_aEventSinkHelpers = null;
					}
					// Stop after one match, because iCount is stale once the list has shrunk.
					break;
				}
			}
			finally
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Same as add_HeightChanged, storing the handler in m_DblClickDelegate.
		/// </summary>
		public void add_DblClick(__CoolBar_DblClickEventHandler NewSink)
		{
			Monitor.Enter(this);
			try
			{
				// If this is the first sink then find the UCOMIConnectionPoint
				// for the sink type supported.
		    	if (m_ConnectionPoint == null)
					Init();

				// Create a new sink and add it to the connection point.
				__CoolBar_SinkHelper helper = new __CoolBar_SinkHelper();
				int dwCookie = 0;
				m_ConnectionPoint.Advise(helper, out dwCookie);
				helper.m_dwCookie = dwCookie;
		    	helper.m_DblClickDelegate = NewSink;
                m_aEventSinkHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Same as remove_HeightChanged, matching on m_DblClickDelegate.
		/// </summary>
		public void remove_DblClick(__CoolBar_DblClickEventHandler RemoveSink)
		{
			Monitor.Enter(this);
			try
			{
				// This shouldn't happen but do nothing in this case.
				int iCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				if (0 >= iCount)
					return;

				// Search for the sink in the internal list.
				int index = 0;
				while (iCount > index)
				{
					__CoolBar_SinkHelper helper = (__CoolBar_SinkHelper) m_aEventSinkHelpers[index];
                    if (helper.m_DblClickDelegate == null || !helper.m_DblClickDelegate.Equals(RemoveSink))
                    {
                        index += 1;
                        continue;
                    }

		    		// Remove the sink.
					m_aEventSinkHelpers.RemoveAt(index);
					m_ConnectionPoint.Unadvise(helper.m_dwCookie);
					
					// If removing the last one then release the connection point.
					if (1 == iCount)
					{
						Marshal.ReleaseComObject(m_ConnectionPoint);
						m_ConnectionPoint = null;
						m_aEventSinkHelpers = null;
					}
					break;
				}
			}
			finally
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Same as add_HeightChanged, storing the handler in m_ClickDelegate.
		/// </summary>
		public void add_Click(__CoolBar_ClickEventHandler NewSink)
		{
			Monitor.Enter(this);
			try
			{
				// If this is the first sink then find the UCOMIConnectionPoint
				// for the sink type supported.
		    	if (m_ConnectionPoint == null)
					Init();

				// Create a new sink and add it to the connection point.
				__CoolBar_SinkHelper helper = new __CoolBar_SinkHelper();
				int dwCookie = 0;
				m_ConnectionPoint.Advise(helper, out dwCookie);
				helper.m_dwCookie = dwCookie;
		    	helper.m_ClickDelegate = NewSink;
                m_aEventSinkHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Same as remove_HeightChanged, matching on m_ClickDelegate.
		/// </summary>
		public void remove_Click(__CoolBar_ClickEventHandler RemoveSink)
		{
			Monitor.Enter(this);
			try
			{
				// This shouldn't happen but do nothing in this case.
				int iCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				if (0 >= iCount)
					return;

				// Search for the sink in the internal list.
				int index = 0;
				while (iCount > index)
				{
					__CoolBar_SinkHelper helper = (__CoolBar_SinkHelper) m_aEventSinkHelpers[index];
                    if (helper.m_ClickDelegate == null || !helper.m_ClickDelegate.Equals(RemoveSink))
                    {
                        index += 1;
                        continue;
                    }

		    		// Remove the sink.
					m_aEventSinkHelpers.RemoveAt(index);
					m_ConnectionPoint.Unadvise(helper.m_dwCookie);
					
					// If removing the last one then release the connection point.
					if (1 == iCount)
					{
						Marshal.ReleaseComObject(m_ConnectionPoint);
						m_ConnectionPoint = null;
						m_aEventSinkHelpers = null;
					}
					break;
				}
			}
			finally
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Same as add_HeightChanged, storing the handler in m_MouseUpDelegate.
		/// </summary>
		public void add_MouseUp(__CoolBar_MouseUpEventHandler NewSink)
		{
			Monitor.Enter(this);
			try
			{
				// If this is the first sink then find the UCOMIConnectionPoint
				// for the sink type supported.
		    	if (m_ConnectionPoint == null)
					Init();

				// Create a new sink and add it to the connection point.
				__CoolBar_SinkHelper helper = new __CoolBar_SinkHelper();
				int dwCookie = 0;
				m_ConnectionPoint.Advise(helper, out dwCookie);
				helper.m_dwCookie = dwCookie;
		    	helper.m_MouseUpDelegate = NewSink;
                m_aEventSinkHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Same as remove_HeightChanged, matching on m_MouseUpDelegate.
		/// </summary>
		public void remove_MouseUp(__CoolBar_MouseUpEventHandler RemoveSink)
		{
			Monitor.Enter(this);
			try
			{
				// This shouldn't happen but do nothing in this case.
				int iCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				if (0 >= iCount)
					return;

				// Search for the sink in the internal list.
				int index = 0;
				while (iCount > index)
				{
					__CoolBar_SinkHelper helper = (__CoolBar_SinkHelper) m_aEventSinkHelpers[index];
                    if (helper.m_MouseUpDelegate == null || !helper.m_MouseUpDelegate.Equals(RemoveSink))
                    {
                        index += 1;
                        continue;
                    }

		    		// Remove the sink.
					m_aEventSinkHelpers.RemoveAt(index);
					m_ConnectionPoint.Unadvise(helper.m_dwCookie);
					
					// If removing the last one then release the connection point.
					if (1 == iCount)
					{
						Marshal.ReleaseComObject(m_ConnectionPoint);
						m_ConnectionPoint = null;
						m_aEventSinkHelpers = null;
					}
					break;
				}
			}
			finally
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Same as add_HeightChanged, storing the handler in m_MouseDownDelegate.
		/// </summary>
		public void add_MouseDown(__CoolBar_MouseDownEventHandler NewSink)
		{
			Monitor.Enter(this);
			try
			{
				// If this is the first sink then find the UCOMIConnectionPoint
				// for the sink type supported.
		    	if (m_ConnectionPoint == null)
					Init();

				// Create a new sink and add it to the connection point.
				__CoolBar_SinkHelper helper = new __CoolBar_SinkHelper();
				int dwCookie = 0;
				m_ConnectionPoint.Advise(helper, out dwCookie);
				helper.m_dwCookie = dwCookie;
		    	helper.m_MouseDownDelegate = NewSink;
                m_aEventSinkHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Same as remove_HeightChanged, matching on m_MouseDownDelegate.
		/// </summary>
		public void remove_MouseDown(__CoolBar_MouseDownEventHandler RemoveSink)
		{
			Monitor.Enter(this);
			try
			{
				// This shouldn't happen but do nothing in this case.
				int iCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				if (0 >= iCount)
					return;

				// Search for the sink in the internal list.
				int index = 0;
				while (iCount > index)
				{
					__CoolBar_SinkHelper helper = (__CoolBar_SinkHelper) m_aEventSinkHelpers[index];
					if (helper.m_MouseDownDelegate == null || !helper.m_MouseDownDelegate.Equals(RemoveSink))
                    {
                        index += 1;
                        continue;
                    }

		    		// Remove the sink.
					m_aEventSinkHelpers.RemoveAt(index);
					m_ConnectionPoint.Unadvise(helper.m_dwCookie);
					
					// If removing the last one then release the connection point.
					if (1 == iCount)
					{
						Marshal.ReleaseComObject(m_ConnectionPoint);
						m_ConnectionPoint = null;
						m_aEventSinkHelpers = null;
					}
					break;
				}
			}
			finally
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Same as add_HeightChanged, storing the handler in m_MouseMoveDelegate.
		/// </summary>
		public void add_MouseMove(__CoolBar_MouseMoveEventHandler NewSink)
		{
			Monitor.Enter(this);
			try
			{
				// If this is the first sink then find the UCOMIConnectionPoint
				// for the sink type supported.
		    	if (m_ConnectionPoint == null)
					Init();

				// Create a new sink and add it to the connection point.
				__CoolBar_SinkHelper helper = new __CoolBar_SinkHelper();
				int dwCookie = 0;
				m_ConnectionPoint.Advise(helper, out dwCookie);
				helper.m_dwCookie = dwCookie;
		    	helper.m_MouseMoveDelegate = NewSink;
                m_aEventSinkHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Same as remove_HeightChanged, matching on m_MouseMoveDelegate.
		/// </summary>
		public void remove_MouseMove(__CoolBar_MouseMoveEventHandler RemoveSink)
		{
			Monitor.Enter(this);
			try
			{
				// This shouldn't happen but do nothing in this case.
				int iCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				if (0 >= iCount)
					return;

				// Search for the sink in the internal list.
				int index = 0;
				while (iCount > index)
				{
					__CoolBar_SinkHelper helper = (__CoolBar_SinkHelper) m_aEventSinkHelpers[index];
                    if (helper.m_MouseMoveDelegate == null || !helper.m_MouseMoveDelegate.Equals(RemoveSink))
                    {
                        index += 1;
                        continue;
                    }

		    		// Remove the sink.
					m_aEventSinkHelpers.RemoveAt(index);
					m_ConnectionPoint.Unadvise(helper.m_dwCookie);
					
					// If removing the last one then release the connection point.
					if (1 == iCount)
					{
						Marshal.ReleaseComObject(m_ConnectionPoint);
						m_ConnectionPoint = null;
						m_aEventSinkHelpers = null;
					}
					break;
				}
			}
			finally
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Same as add_HeightChanged, storing the handler in m_ResizeDelegate.
		/// </summary>
		public void add_Resize(__CoolBar_ResizeEventHandler NewSink)
		{
			Monitor.Enter(this);
			try
			{
				// If this is the first sink then find the UCOMIConnectionPoint
				// for the sink type supported.
		    	if (m_ConnectionPoint == null)
					Init();

				// Create a new sink and add it to the connection point.
				__CoolBar_SinkHelper helper = new __CoolBar_SinkHelper();
				int dwCookie = 0;
				m_ConnectionPoint.Advise(helper, out dwCookie);
				helper.m_dwCookie = dwCookie;
		    	helper.m_ResizeDelegate = NewSink;
                m_aEventSinkHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Same as remove_HeightChanged, matching on m_ResizeDelegate.
		/// </summary>
		public void remove_Resize(__CoolBar_ResizeEventHandler RemoveSink)
		{
			Monitor.Enter(this);
			try
			{
				// This shouldn't happen but do nothing in this case.
				int iCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				if (0 >= iCount)
					return;

				// Search for the sink in the internal list.
				int index = 0;
				while (iCount > index)
				{
					__CoolBar_SinkHelper helper = (__CoolBar_SinkHelper) m_aEventSinkHelpers[index];
                    if (helper.m_ResizeDelegate == null || !helper.m_ResizeDelegate.Equals(RemoveSink))
                    {
                        index += 1;
                        continue;
                    }

		    		// Remove the sink.
					m_aEventSinkHelpers.RemoveAt(index);
					m_ConnectionPoint.Unadvise(helper.m_dwCookie);
					
					// If removing the last one then release the connection point.
					if (1 == iCount)
					{
						Marshal.ReleaseComObject(m_ConnectionPoint);
						m_ConnectionPoint = null;
						m_aEventSinkHelpers = null;
					}
					break;
				}
			}
			finally
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Same as add_HeightChanged, storing the handler in m_OLEStartDragDelegate.
		/// </summary>
		public void add_OLEStartDrag(__CoolBar_OLEStartDragEventHandler NewSink)
		{
			Monitor.Enter(this);
			try
			{
				// If this is the first sink then find the UCOMIConnectionPoint
				// for the sink type supported.
		    	if (m_ConnectionPoint == null)
					Init();

				// Create a new sink and add it to the connection point.
				__CoolBar_SinkHelper helper = new __CoolBar_SinkHelper();
				int dwCookie = 0;
				m_ConnectionPoint.Advise(helper, out dwCookie);
				helper.m_dwCookie = dwCookie;
		    	helper.m_OLEStartDragDelegate = NewSink;
                m_aEventSinkHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Same as remove_HeightChanged, matching on m_OLEStartDragDelegate.
		/// </summary>
		public void remove_OLEStartDrag(__CoolBar_OLEStartDragEventHandler RemoveSink)
		{
			Monitor.Enter(this);
			try
			{
				// This shouldn't happen but do nothing in this case.
				int iCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				if (0 >= iCount)
					return;

				// Search for the sink in the internal list.
				int index = 0;
				while (iCount > index)
				{
					__CoolBar_SinkHelper helper = (__CoolBar_SinkHelper) m_aEventSinkHelpers[index];
                    if (helper.m_OLEStartDragDelegate == null || !helper.m_OLEStartDragDelegate.Equals(RemoveSink))
                    {
                        index += 1;
                        continue;
                    }

		    		// Remove the sink.
					m_aEventSinkHelpers.RemoveAt(index);
					m_ConnectionPoint.Unadvise(helper.m_dwCookie);
					
					// If removing the last one then release the connection point.
					if (1 == iCount)
					{
						Marshal.ReleaseComObject(m_ConnectionPoint);
						m_ConnectionPoint = null;
						m_aEventSinkHelpers = null;
					}
					break;
				}
			}
			finally
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Same as add_HeightChanged, storing the handler in m_OLESetDataDelegate.
		/// </summary>
		public void add_OLESetData(__CoolBar_OLESetDataEventHandler NewSink)
		{
			Monitor.Enter(this);
			try
			{
				// If this is the first sink then find the UCOMIConnectionPoint
				// for the sink type supported.
		    	if (m_ConnectionPoint == null)
					Init();

				// Create a new sink and add it to the connection point.
				__CoolBar_SinkHelper helper = new __CoolBar_SinkHelper();
				int dwCookie = 0;
				m_ConnectionPoint.Advise(helper, out dwCookie);
				helper.m_dwCookie = dwCookie;
		    	helper.m_OLESetDataDelegate = NewSink;
                m_aEventSinkHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Same as remove_HeightChanged, matching on m_OLESetDataDelegate.
		/// </summary>
		public void remove_OLESetData(__CoolBar_OLESetDataEventHandler RemoveSink)
		{
			Monitor.Enter(this);
			try
			{
				// This shouldn't happen but do nothing in this case.
				int iCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				if (0 >= iCount)
					return;

				// Search for the sink in the internal list.
				int index = 0;
				while (iCount > index)
				{
					__CoolBar_SinkHelper helper = (__CoolBar_SinkHelper) m_aEventSinkHelpers[index];
					if (helper.m_OLESetDataDelegate == null || !helper.m_OLESetDataDelegate.Equals(RemoveSink))
                    {
                        index += 1;
                        continue;
                    }

		    		// Remove the sink.
					m_aEventSinkHelpers.RemoveAt(index);
					m_ConnectionPoint.Unadvise(helper.m_dwCookie);
					
					// If removing the last one then release the connection point.
					if (1 == iCount)
					{
						Marshal.ReleaseComObject(m_ConnectionPoint);
						m_ConnectionPoint = null;
						m_aEventSinkHelpers = null;
					}
					break;
				}
			}
			finally
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Same as add_HeightChanged, storing the handler in m_OLEGiveFeedbackDelegate.
		/// </summary>
		public void add_OLEGiveFeedback(__CoolBar_OLEGiveFeedbackEventHandler NewSink)
		{
			Monitor.Enter(this);
			try
			{
				// If this is the first sink then find the UCOMIConnectionPoint
				// for the sink type supported.
		    	if (m_ConnectionPoint == null)
					Init();

				// Create a new sink and add it to the connection point.
				__CoolBar_SinkHelper helper = new __CoolBar_SinkHelper();
				int dwCookie = 0;
				m_ConnectionPoint.Advise(helper, out dwCookie);
				helper.m_dwCookie = dwCookie;
		    	helper.m_OLEGiveFeedbackDelegate = NewSink;
                m_aEventSinkHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Same as remove_HeightChanged, matching on m_OLEGiveFeedbackDelegate.
		/// </summary>
		public void remove_OLEGiveFeedback(__CoolBar_OLEGiveFeedbackEventHandler RemoveSink)
		{
			Monitor.Enter(this);
			try
			{
				// This shouldn't happen but do nothing in this case.
				int iCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				if (0 >= iCount)
					return;

				// Search for the sink in the internal list.
				int index = 0;
				while (iCount > index)
				{
					__CoolBar_SinkHelper helper = (__CoolBar_SinkHelper) m_aEventSinkHelpers[index];
					if (helper.m_OLEGiveFeedbackDelegate == null || !helper.m_OLEGiveFeedbackDelegate.Equals(RemoveSink))
                    {
                        index += 1;
                        continue;
                    }

		    		// Remove the sink.
					m_aEventSinkHelpers.RemoveAt(index);
					m_ConnectionPoint.Unadvise(helper.m_dwCookie);
					
					// If removing the last one then release the connection point.
					if (1 == iCount)
					{
						Marshal.ReleaseComObject(m_ConnectionPoint);
						m_ConnectionPoint = null;
						m_aEventSinkHelpers = null;
					}
					break;
				}
			}
			finally
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Same as add_HeightChanged, storing the handler in m_OLEDragOverDelegate.
		/// </summary>
		public void add_OLEDragOver(__CoolBar_OLEDragOverEventHandler NewSink)
		{
			Monitor.Enter(this);
			try
			{
				// If this is the first sink then find the UCOMIConnectionPoint
				// for the sink type supported.
		    	if (m_ConnectionPoint == null)
					Init();

				// Create a new sink and add it to the connection point.
				__CoolBar_SinkHelper helper = new __CoolBar_SinkHelper();
				int dwCookie = 0;
				m_ConnectionPoint.Advise(helper, out dwCookie);
				helper.m_dwCookie = dwCookie;
		    	helper.m_OLEDragOverDelegate = NewSink;
                m_aEventSinkHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Same as remove_HeightChanged, matching on m_OLEDragOverDelegate.
		/// </summary>
		public void remove_OLEDragOver(__CoolBar_OLEDragOverEventHandler RemoveSink)
		{
			Monitor.Enter(this);
			try
			{
				// This shouldn't happen but do nothing in this case.
				int iCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				if (0 >= iCount)
					return;

				// Search for the sink in the internal list.
				int index = 0;
				while (iCount > index)
				{
					__CoolBar_SinkHelper helper = (__CoolBar_SinkHelper) m_aEventSinkHelpers[index];
                    if (helper.m_OLEDragOverDelegate == null || !helper.m_OLEDragOverDelegate.Equals(RemoveSink))
                    {
                        index += 1;
                        continue;
                    }

		    		// Remove the sink.
					m_aEventSinkHelpers.RemoveAt(index);
					m_ConnectionPoint.Unadvise(helper.m_dwCookie);
					
					// If removing the last one then release the connection point.
					if (1 == iCount)
					{
						Marshal.ReleaseComObject(m_ConnectionPoint);
						m_ConnectionPoint = null;
						m_aEventSinkHelpers = null;
					}
					break;
				}
			}
			finally
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Same as add_HeightChanged, storing the handler in m_OLEDragDropDelegate.
		/// </summary>
		public void add_OLEDragDrop(__CoolBar_OLEDragDropEventHandler NewSink)
		{
			Monitor.Enter(this);
			try
			{
				// If this is the first sink then find the UCOMIConnectionPoint
				// for the sink type supported.
		    	if (m_ConnectionPoint == null)
					Init();

				// Create a new sink and add it to the connection point.
				__CoolBar_SinkHelper helper = new __CoolBar_SinkHelper();
				int dwCookie = 0;
				m_ConnectionPoint.Advise(helper, out dwCookie);
				helper.m_dwCookie = dwCookie;
		    	helper.m_OLEDragDropDelegate = NewSink;
                m_aEventSinkHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Same as remove_HeightChanged, matching on m_OLEDragDropDelegate.
		/// </summary>
		public void remove_OLEDragDrop(__CoolBar_OLEDragDropEventHandler RemoveSink)
		{
			Monitor.Enter(this);
			try
			{
				// This shouldn't happen but do nothing in this case.
				int iCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				if (0 >= iCount)
					return;

				// Search for the sink in the internal list.
				int index = 0;
				while (iCount > index)
				{
					__CoolBar_SinkHelper helper = (__CoolBar_SinkHelper) m_aEventSinkHelpers[index];
					if (helper.m_OLEDragDropDelegate == null || !helper.m_OLEDragDropDelegate.Equals(RemoveSink))
                    {
                        index += 1;
                        continue;
                    }

		    		// Remove the sink.
					m_aEventSinkHelpers.RemoveAt(index);
					m_ConnectionPoint.Unadvise(helper.m_dwCookie);
					
					// If removing the last one then release the connection point.
					if (1 == iCount)
					{
						Marshal.ReleaseComObject(m_ConnectionPoint);
						m_ConnectionPoint = null;
						m_aEventSinkHelpers = null;
					}
					break;
				}
			}
			finally
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Same as add_HeightChanged, storing the handler in m_OLECompleteDragDelegate.
		/// </summary>
		public void add_OLECompleteDrag(__CoolBar_OLECompleteDragEventHandler NewSink)
		{
			Monitor.Enter(this);
			try
			{
				// If this is the first sink then find the UCOMIConnectionPoint
				// for the sink type supported.
		    	if (m_ConnectionPoint == null)
					Init();

				// Create a new sink and add it to the connection point.
				__CoolBar_SinkHelper helper = new __CoolBar_SinkHelper();
				int dwCookie = 0;
				m_ConnectionPoint.Advise(helper, out dwCookie);
				helper.m_dwCookie = dwCookie;
		    	helper.m_OLECompleteDragDelegate = NewSink;
                m_aEventSinkHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Same as remove_HeightChanged, matching on m_OLECompleteDragDelegate.
		/// </summary>
		public void remove_OLECompleteDrag(__CoolBar_OLECompleteDragEventHandler RemoveSink)
		{
			Monitor.Enter(this);
			try
			{
				// This shouldn't happen but do nothing in this case.
				int iCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				if (0 >= iCount)
					return;

				// Search for the sink in the internal list.
				int index = 0;
				while (iCount > index)
				{
					__CoolBar_SinkHelper helper = (__CoolBar_SinkHelper) m_aEventSinkHelpers[index];
                    if (helper.m_OLECompleteDragDelegate == null || !helper.m_OLECompleteDragDelegate.Equals(RemoveSink))
                    {
                        index += 1;
                        continue;
                    }

		    		// Remove the sink.
					m_aEventSinkHelpers.RemoveAt(index);
					m_ConnectionPoint.Unadvise(helper.m_dwCookie);
					
					// If removing the last one then release the connection point.
					if (1 == iCount)
					{
						Marshal.ReleaseComObject(m_ConnectionPoint);
						m_ConnectionPoint = null;
						m_aEventSinkHelpers = null;
					}
					break;
				}
			}
			finally
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// The cast throws InvalidCastException if cp is not a connection point container. Nothing
		/// is looked up or advised until the first add.
		/// </summary>
		public __CoolBar_EventProvider(Object cp)
		{
			m_ConnectionPointContainer = (UCOMIConnectionPointContainer) cp;
		}

		#region IDisposable Members

		public void Dispose()
		{
			// Invoking the virtual Finalize through reflection dispatches to this object's most
			// derived override, so that cleanup runs now. SuppressFinalize then stops the garbage
			// collector from running it again.
			typeof(object).GetMethod("Finalize", BindingFlags.NonPublic | BindingFlags.Instance).Invoke(this, null);
			GC.SuppressFinalize(this);
		}

		#endregion
	}
}
#pragma warning restore 1591
