/*
 * Connects .NET delegates to the LayoutRectEvents COM connection point for the onlayoutcomplete
 * and onpage events. Adding a delegate wraps it in its own sink helper, advises that helper on the
 * connection point and stores it. Removing a delegate finds its helper, unadvises it and drops it.
 * The connection point is fetched lazily on the first add and released once the helper list
 * empties, with every add and remove serialized by a lock on the instance.
 */
using System.Runtime.InteropServices;
using System;
using System.Collections;
namespace IEXTagLib
{
	/// <summary>
	/// Summary description for LayoutRectEvents_EventProvider.
	/// This class handles the event wire-up process for the connection point
	/// that uses the LayoutRectEvents interface.
	/// </summary>
	[System.Runtime.InteropServices.ComVisibleAttribute(false)]
	internal sealed partial class LayoutRectEvents_EventProvider : LayoutRectEvents_Event, System.IDisposable
	{
		#region Local storage
		private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer = null;
		/// <summary>
		/// One sink helper per subscribed delegate of either event; null whenever no connection is
		/// held.
		/// </summary>
		private System.Collections.ArrayList m_aEventSinkHelpers = null;
		/// <summary>
		/// Tested for null by the add methods to decide whether Init must run first.
		/// </summary>
		private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint = null;
		#endregion

		#region Local private methods

		//----------------------------------------------------
		// LayoutRectEvents_EventProvider::Init :
		// This method initializes the event source and 
		// listens to valid connection points.
		//----------------------------------------------------	
		private void Init()
		{
			System.Runtime.InteropServices.UCOMIConnectionPoint pCP = null;
			// Interface identifier of the event interface whose connection point is asked for.
			System.Guid guid = new System.Guid(0x3050f674, unchecked((short)0x98b5), (short)0x11cf, 0xbb, 0x82, 0, 0xaa, 0, 0xbd, 0xce, 0xb);
			m_ConnectionPointContainer.FindConnectionPoint(ref guid, out pCP);
			m_ConnectionPoint = pCP;
			// The list is created anew together with the connection point, so the two always go
			// together.
			m_aEventSinkHelpers = new ArrayList();
		}

		#endregion

		#region Event Handling Code 

		//----------------------------------------------------
		// LayoutRectEvents_EventProvider::add_onlayoutcomplete :
		//
		// This method is called when a client needs to add an
		// event delegate
		//----------------------------------------------------	
		public void add_onlayoutcomplete(LayoutRectEvents_onlayoutcompleteEventHandler NewDelegate)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				// Either nothing was ever added or the previous last helper was removed, which
				// nulled this field.
				if (m_ConnectionPoint == null)
				{
					Init();
				}
                LayoutRectEvents_SinkHelper helper = new LayoutRectEvents_SinkHelper();
                int cookie = 0;
                // The returned cookie identifies this sink; it is stored on the helper because
                // remove_ must pass it to Unadvise.
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_onlayoutcompleteDelegate = NewDelegate;
				// No duplicate check: each call yields its own helper and its own advise.
				m_aEventSinkHelpers.Add(helper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		//----------------------------------------------------
		// LayoutRectEvents_EventProvider::remove_onlayoutcomplete :
		//
		// This method is called when a client needs to remove an
		// existing event delegate
		//----------------------------------------------------	
		public void remove_onlayoutcomplete(LayoutRectEvents_onlayoutcompleteEventHandler NewDelegate)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				// Removing before any add, or after everything is gone, does nothing.
				if (m_aEventSinkHelpers == null)
				{
					return;
				}
				int nIndex;
				int nLen = m_aEventSinkHelpers.Count;
				for (nIndex = 0; nIndex < nLen; nIndex++)
				{
					LayoutRectEvents_SinkHelper curHelper = (LayoutRectEvents_SinkHelper)m_aEventSinkHelpers[nIndex];
					// Only helpers holding an onlayoutcomplete delegate qualify, and delegate
					// Equals compares target and method.
					if (curHelper.m_onlayoutcompleteDelegate != null && curHelper.m_onlayoutcompleteDelegate.Equals(NewDelegate) == true)
					{
                        // The break below ends the loop at once, so removing from the list while
                        // iterating never misreads an entry.
                        m_aEventSinkHelpers.RemoveAt(nIndex);
						m_ConnectionPoint.Unadvise(curHelper.m_dwCookie);
						// A count of 1 before removal means the list is now empty; the connection
						// point is released and both fields nulled, so the next add calls Init.
						if (nLen == 1)
						{
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						// At most one helper is removed per call, the first match.
						break;
					}
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
  
		//----------------------------------------------------
		// LayoutRectEvents_EventProvider::add_onpage :
		//
		// This method is called when a client needs to add an
		// event delegate
		//----------------------------------------------------	
		public void add_onpage(LayoutRectEvents_onpageEventHandler NewDelegate)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
                LayoutRectEvents_SinkHelper helper = new LayoutRectEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_onpageDelegate = NewDelegate;
				m_aEventSinkHelpers.Add(helper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		//----------------------------------------------------
		// LayoutRectEvents_EventProvider::remove_onpage :
		//
		// This method is called when a client needs to remove an
		// existing event delegate
		//----------------------------------------------------	
		public void remove_onpage(LayoutRectEvents_onpageEventHandler NewDelegate)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_aEventSinkHelpers == null)
				{
					return;
				}
				int nIndex;
				int nLen = m_aEventSinkHelpers.Count;
				for (nIndex = 0; nIndex < nLen; nIndex++)
				{
					LayoutRectEvents_SinkHelper curHelper = (LayoutRectEvents_SinkHelper)m_aEventSinkHelpers[nIndex];
					// Same search as remove_onlayoutcomplete, keyed on the onpage delegate field
					// instead.
					if (curHelper.m_onpageDelegate != null && curHelper.m_onpageDelegate.Equals(NewDelegate) == true)
					{
                        m_aEventSinkHelpers.RemoveAt(nIndex);
						m_ConnectionPoint.Unadvise(curHelper.m_dwCookie);
						if (nLen == 1)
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
				System.Threading.Monitor.Exit(this);
			}
		}
  
		#endregion

		#region Constructor and finalize

		//----------------------------------------------------
		// LayoutRectEvents_EventProvider::LayoutRectEvents_EventProvider :
		// constructor
		//----------------------------------------------------	
		public LayoutRectEvents_EventProvider(Object ConnectionPointContainer)
		{
			// The cast fails with InvalidCastException if the object is not a connection point
			// container; Init is deferred to the first add.
			m_ConnectionPointContainer = (System.Runtime.InteropServices.UCOMIConnectionPointContainer)ConnectionPointContainer;
		}  

		public void Dispose()
		{
			// Finalization runs now, and SuppressFinalize stops the garbage collector from running
			// it a second time.
			this.Finalize();
			System.GC.SuppressFinalize(this);
		}
		#endregion
	}
}
