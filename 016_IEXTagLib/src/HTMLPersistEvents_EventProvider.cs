/*
 * Connects .NET delegates to the HTMLPersistEvents COM connection point. Each add_ call creates a
 * sink helper, advises it on the connection point and keeps it in a list. Each remove_ call finds
 * the helper holding that delegate, unadvises it and drops it. The connection point is looked up
 * on the first add and released when the last helper goes, so a later add looks it up again. Add
 * and remove both lock on the instance, so the list and connection point change under one thread
 * at a time.
 */
using System.Runtime.InteropServices;
using System;
using System.Collections;
namespace IEXTagLib
{
	/// <summary>
	/// Summary description for HTMLPersistEvents_EventProvider.
	/// This class handles the event wire-up process for the connection point
	/// that uses the HTMLPersistEvents interface.
	/// </summary>
	[System.Runtime.InteropServices.ComVisibleAttribute(false)]
	internal sealed partial class HTMLPersistEvents_EventProvider : HTMLPersistEvents_Event, System.IDisposable
	{
		#region Local storage
		private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer = null;
		/// <summary>
		/// Holds one sink helper per added delegate, onload and onsave alike; null before the first
		/// add and after the last remove.
		/// </summary>
		private System.Collections.ArrayList m_aEventSinkHelpers = null;
		/// <summary>
		/// Null means not connected, which is how the add methods decide to call Init.
		/// </summary>
		private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint = null;
		#endregion

		#region Local private methods

		//----------------------------------------------------
		// HTMLPersistEvents_EventProvider::Init :
		// This method initializes the event source and 
		// listens to valid connection points.
		//----------------------------------------------------	
		private void Init()
		{
			System.Runtime.InteropServices.UCOMIConnectionPoint pCP = null;
			// Interface identifier of the event interface whose connection point is requested from
			// the container.
			System.Guid guid = new System.Guid(0x3050f4c7, unchecked((short)0x98b5), (short)0x11cf, 0xbb, 0x82, 0, 0xaa, 0, 0xbd, 0xce, 0xb);
			m_ConnectionPointContainer.FindConnectionPoint(ref guid, out pCP);
			m_ConnectionPoint = pCP;
			// A fresh list replaces any earlier one, so stored helpers always belong to the
			// connection point just found.
			m_aEventSinkHelpers = new ArrayList();
		}

		#endregion

		#region Event Handling Code 

		//----------------------------------------------------
		// HTMLPersistEvents_EventProvider::add_onload :
		//
		// This method is called when a client needs to add an
		// event delegate
		//----------------------------------------------------	
		public void add_onload(HTMLPersistEvents_onloadEventHandler NewDelegate)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				// First subscriber, or first since the list emptied: the connection point and list
				// must exist before Advise.
				if (m_ConnectionPoint == null)
				{
					Init();
				}
                HTMLPersistEvents_SinkHelper helper = new HTMLPersistEvents_SinkHelper();
                int cookie = 0;
                // Advise returns a cookie that is kept on the helper, since Unadvise needs it to
                // disconnect that exact sink.
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_onloadDelegate = NewDelegate;
				// Adding the same delegate twice advises two helpers, so it must also be removed
				// twice.
				m_aEventSinkHelpers.Add(helper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		//----------------------------------------------------
		// HTMLPersistEvents_EventProvider::remove_onload :
		//
		// This method is called when a client needs to remove an
		// existing event delegate
		//----------------------------------------------------	
		public void remove_onload(HTMLPersistEvents_onloadEventHandler NewDelegate)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				// Nothing added yet, or everything already removed: there is nothing to unadvise.
				if (m_aEventSinkHelpers == null)
				{
					return;
				}
				int nIndex;
				int nLen = m_aEventSinkHelpers.Count;
				for (nIndex = 0; nIndex < nLen; nIndex++)
				{
					HTMLPersistEvents_SinkHelper curHelper = (HTMLPersistEvents_SinkHelper)m_aEventSinkHelpers[nIndex];
					// Helpers for onsave have no onload delegate and are skipped; a null argument
					// never matches, since Equals on a delegate returns false for null.
					if (curHelper.m_onloadDelegate != null && curHelper.m_onloadDelegate.Equals(NewDelegate) == true)
					{
                        // Removing inside the loop is harmless because the break follows, so
                        // shifted indexes are never read.
                        m_aEventSinkHelpers.RemoveAt(nIndex);
						m_ConnectionPoint.Unadvise(curHelper.m_dwCookie);
						// nLen is the count before removal, across both events; one onload plus
						// one onsave helper gives 2, so the connection stays open.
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
  
		//----------------------------------------------------
		// HTMLPersistEvents_EventProvider::add_onsave :
		//
		// This method is called when a client needs to add an
		// event delegate
		//----------------------------------------------------	
		public void add_onsave(HTMLPersistEvents_onsaveEventHandler NewDelegate)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
                HTMLPersistEvents_SinkHelper helper = new HTMLPersistEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_onsaveDelegate = NewDelegate;
				m_aEventSinkHelpers.Add(helper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		//----------------------------------------------------
		// HTMLPersistEvents_EventProvider::remove_onsave :
		//
		// This method is called when a client needs to remove an
		// existing event delegate
		//----------------------------------------------------	
		public void remove_onsave(HTMLPersistEvents_onsaveEventHandler NewDelegate)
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
					HTMLPersistEvents_SinkHelper curHelper = (HTMLPersistEvents_SinkHelper)m_aEventSinkHelpers[nIndex];
					// Same matching as remove_onload, but on the onsave delegate field.
					if (curHelper.m_onsaveDelegate != null && curHelper.m_onsaveDelegate.Equals(NewDelegate) == true)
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
		// HTMLPersistEvents_EventProvider::HTMLPersistEvents_EventProvider :
		// constructor
		//----------------------------------------------------	
		public HTMLPersistEvents_EventProvider(Object ConnectionPointContainer)
		{
			// The cast throws InvalidCastException if the object lacks the container interface;
			// nothing connects until the first add.
			m_ConnectionPointContainer = (System.Runtime.InteropServices.UCOMIConnectionPointContainer)ConnectionPointContainer;
		}  

		public void Dispose()
		{
			// Runs finalization directly, then SuppressFinalize keeps the garbage collector from
			// running the finalizer again.
			this.Finalize();
			System.GC.SuppressFinalize(this);
		}
		#endregion
	}
}
