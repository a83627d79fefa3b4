/*
 * Bridges the COM connection-point events of a snapshot viewer source to .NET delegates for six
 * event kinds. Each add method finds the connection point on first use through Init, creates a
 * sink helper, advises it to get a cookie, and stores the helper with its delegate in a shared
 * list. Each remove method finds the first helper holding an equal delegate, unadvises its cookie,
 * and releases the connection point once the list would be empty. Every add and remove runs under
 * a lock on this instance, so the connection point and helper list change together.
 */
namespace SnapshotViewerControl
{
	using System;
	using System.Runtime.InteropServices;
	using System.Collections;
	using System.Threading;
	
	
	/// <summary>
	///		This class is used to connect and support connect point/advise sink mechanism.
	/// </summary>
	internal sealed partial class DSnapshotViewerEvents_EventProvider : SnapshotViewerControl.DSnapshotViewerEvents_Event , IDisposable
	{
		/// <summary>
		/// Set once by the constructor and queried by Init whenever a connection point must be
		/// looked up again.
		/// </summary>
		private UCOMIConnectionPointContainer m_ConnectionPointContainer;
		/// <summary>
		/// Called only by the add methods while m_ConnectionPoint is null, which is before the
		/// first subscription and after the last one has been removed.
		/// </summary>
		private void Init () 
		{
			UCOMIConnectionPoint tmpConnectionPoint = null;
			// The IID identifies the outgoing interface whose connection point is requested;
			// FindConnectionPoint takes it by reference.
			Guid tmpIID = new Guid (0x0EFAF8180,0x0368C,0x011D0,0x0AD,0x081,0x00,0x0A0,0x0C9,0x0D,0x0C8,0x0D9);
			m_ConnectionPointContainer.FindConnectionPoint (ref tmpIID, out tmpConnectionPoint);
			m_ConnectionPoint = tmpConnectionPoint;

			// A fresh empty list replaces the one nulled by the last removal.
			m_aEventSinkHelpers = new ArrayList ();
		}
		#region IDisposable Members
		/// <summary>
		/// Runs Finalize directly, then suppresses finalization so the runtime does not run it a
		/// second time.
		/// </summary>
		public void Dispose ()
		{
			Finalize();
			GC.SuppressFinalize (this);
		}

		#endregion
		
		#region Methods for connecting/disconnecting to/from connection point
		#region ReadyStateChange
		/// <summary>
		/// Each call advises a new sink with its own cookie, so adding the same handler twice
		/// creates two connections and needs two removes.
		/// </summary>
		public void add_ReadyStateChange (DSnapshotViewerEvents_ReadyStateChangeEventHandler handler)
		{
			Monitor.Enter (this);
			try
			{
				if (null == m_ConnectionPoint)
					Init ();

				DSnapshotViewerEvents_SinkHelper tmpSinkHelper = new DSnapshotViewerEvents_SinkHelper ();
				int tmpCookie = 0;
				// The returned cookie is the only key Unadvise accepts later. If Advise throws,
				// the helper never reaches the list, and the finally block still releases the
				// lock.
				m_ConnectionPoint.Advise (tmpSinkHelper, out tmpCookie);
				tmpSinkHelper.m_dwCookie = tmpCookie;
				tmpSinkHelper.m_ReadyStateChangeDelegate = handler;
				m_aEventSinkHelpers.Add (tmpSinkHelper);
			}
			finally 
			{
				Monitor.Exit (this);
			}
		}

		/// <summary>
		/// Scans the list in order and removes only the first helper whose ReadyStateChange
		/// delegate equals the handler. An unmatched handler changes nothing.
		/// </summary>
		public void remove_ReadyStateChange (DSnapshotViewerEvents_ReadyStateChangeEventHandler handler)
		{
			Monitor.Enter (this);
			try
			{
				int intIndex = 0;
				// A null list means nothing was ever added or everything was already removed. The
				// count becomes 0 and the loop is skipped.
				int intCount = (null == m_aEventSinkHelpers) ? 0 : m_aEventSinkHelpers.Count;
				while (intIndex < intCount)
				{
					DSnapshotViewerEvents_SinkHelper tmpSinkHelper = (DSnapshotViewerEvents_SinkHelper) m_aEventSinkHelpers[intIndex];
					// Each helper carries only the delegate set by its own add method, so the null
					// check skips helpers created for other events.
					if ((null != tmpSinkHelper.m_ReadyStateChangeDelegate) && tmpSinkHelper.m_ReadyStateChangeDelegate.Equals (handler))
					{
						// The helper leaves the list before Unadvise runs. If Unadvise throws, the
						// list no longer holds a helper for that cookie.
						m_aEventSinkHelpers.RemoveAt (intIndex);
						m_ConnectionPoint.Unadvise (tmpSinkHelper.m_dwCookie);
						// intCount was read before RemoveAt, so a value of 1 means the list is now
						// empty. For example, one subscriber leaves the count at 1 before removal
						// and 0 after it, and the connection point is released.
						if (intCount <= 1)
						{
							Marshal.ReleaseComObject (m_ConnectionPoint);
							m_ConnectionPoint = null;
							// Nulling both fields makes the next add call Init again, which looks
							// up a new connection point and creates a new list.
							m_aEventSinkHelpers = null;
						}
						// Stops after one match, because the indexes shift after RemoveAt and
						// intCount is stale.
						break;
					}
					intIndex += 1;
				}
			}
			finally 
			{
				Monitor.Exit (this);
			}
		}
		#endregion
		#region Progress
		/// <summary>
		/// Follows the same pattern as add_ReadyStateChange but stores the handler in
		/// m_ProgressDelegate.
		/// </summary>
		public void add_Progress (DSnapshotViewerEvents_ProgressEventHandler handler)
		{
			Monitor.Enter (this);
			try
			{
				if (null == m_ConnectionPoint)
					Init ();

				DSnapshotViewerEvents_SinkHelper tmpSinkHelper = new DSnapshotViewerEvents_SinkHelper ();
				int tmpCookie = 0;
				m_ConnectionPoint.Advise (tmpSinkHelper, out tmpCookie);
				tmpSinkHelper.m_dwCookie = tmpCookie;
				tmpSinkHelper.m_ProgressDelegate = handler;
				m_aEventSinkHelpers.Add (tmpSinkHelper);
			}
			finally 
			{
				Monitor.Exit (this);
			}
		}

		/// <summary>
		/// Matches only helpers whose Progress delegate is set. When the last helper of any kind is
		/// removed, the shared connection point is released.
		/// </summary>
		public void remove_Progress (DSnapshotViewerEvents_ProgressEventHandler handler)
		{
			Monitor.Enter (this);
			try
			{
				int intIndex = 0;
				int intCount = (null == m_aEventSinkHelpers) ? 0 : m_aEventSinkHelpers.Count;
				while (intIndex < intCount)
				{
					DSnapshotViewerEvents_SinkHelper tmpSinkHelper = (DSnapshotViewerEvents_SinkHelper) m_aEventSinkHelpers[intIndex];
					if ((null != tmpSinkHelper.m_ProgressDelegate) && tmpSinkHelper.m_ProgressDelegate.Equals (handler))
					{
						m_aEventSinkHelpers.RemoveAt (intIndex);
						m_ConnectionPoint.Unadvise (tmpSinkHelper.m_dwCookie);
						if (intCount <= 1)
						{
							Marshal.ReleaseComObject (m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
					intIndex += 1;
				}
			}
			finally 
			{
				Monitor.Exit (this);
			}
		}
		#endregion
		#region LastPage
		/// <summary>
		/// Follows the same pattern as the other add methods, storing the handler in
		/// m_LastPageDelegate.
		/// </summary>
		public void add_LastPage (DSnapshotViewerEvents_LastPageEventHandler handler)
		{
			Monitor.Enter (this);
			try
			{
				if (null == m_ConnectionPoint)
					Init ();

				DSnapshotViewerEvents_SinkHelper tmpSinkHelper = new DSnapshotViewerEvents_SinkHelper ();
				int tmpCookie = 0;
				m_ConnectionPoint.Advise (tmpSinkHelper, out tmpCookie);
				tmpSinkHelper.m_dwCookie = tmpCookie;
				tmpSinkHelper.m_LastPageDelegate = handler;
				m_aEventSinkHelpers.Add (tmpSinkHelper);
			}
			finally 
			{
				Monitor.Exit (this);
			}
		}

		/// <summary>
		/// Removes the first LastPage match only. The intCount check covers helpers of every event
		/// kind, not just LastPage.
		/// </summary>
		public void remove_LastPage (DSnapshotViewerEvents_LastPageEventHandler handler)
		{
			Monitor.Enter (this);
			try
			{
				int intIndex = 0;
				int intCount = (null == m_aEventSinkHelpers) ? 0 : m_aEventSinkHelpers.Count;
				while (intIndex < intCount)
				{
					DSnapshotViewerEvents_SinkHelper tmpSinkHelper = (DSnapshotViewerEvents_SinkHelper) m_aEventSinkHelpers[intIndex];
					if ((null != tmpSinkHelper.m_LastPageDelegate) && tmpSinkHelper.m_LastPageDelegate.Equals (handler))
					{
						m_aEventSinkHelpers.RemoveAt (intIndex);
						m_ConnectionPoint.Unadvise (tmpSinkHelper.m_dwCookie);
						if (intCount <= 1)
						{
							Marshal.ReleaseComObject (m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
					intIndex += 1;
				}
			}
			finally 
			{
				Monitor.Exit (this);
			}
		}
		#endregion
		#region NextPage
		/// <summary>
		/// Follows the same pattern as the other add methods, storing the handler in
		/// m_NextPageDelegate.
		/// </summary>
		public void add_NextPage (DSnapshotViewerEvents_NextPageEventHandler handler)
		{
			Monitor.Enter (this);
			try
			{
				if (null == m_ConnectionPoint)
					Init ();

				DSnapshotViewerEvents_SinkHelper tmpSinkHelper = new DSnapshotViewerEvents_SinkHelper ();
				int tmpCookie = 0;
				m_ConnectionPoint.Advise (tmpSinkHelper, out tmpCookie);
				tmpSinkHelper.m_dwCookie = tmpCookie;
				tmpSinkHelper.m_NextPageDelegate = handler;
				m_aEventSinkHelpers.Add (tmpSinkHelper);
			}
			finally 
			{
				Monitor.Exit (this);
			}
		}

		/// <summary>
		/// Removes the first NextPage match and unadvises its cookie.
		/// </summary>
		public void remove_NextPage (DSnapshotViewerEvents_NextPageEventHandler handler)
		{
			Monitor.Enter (this);
			try
			{
				int intIndex = 0;
				int intCount = (null == m_aEventSinkHelpers) ? 0 : m_aEventSinkHelpers.Count;
				while (intIndex < intCount)
				{
					DSnapshotViewerEvents_SinkHelper tmpSinkHelper = (DSnapshotViewerEvents_SinkHelper) m_aEventSinkHelpers[intIndex];
					if ((null != tmpSinkHelper.m_NextPageDelegate) && tmpSinkHelper.m_NextPageDelegate.Equals (handler))
					{
						m_aEventSinkHelpers.RemoveAt (intIndex);
						m_ConnectionPoint.Unadvise (tmpSinkHelper.m_dwCookie);
						if (intCount <= 1)
						{
							Marshal.ReleaseComObject (m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
					intIndex += 1;
				}
			}
			finally 
			{
				Monitor.Exit (this);
			}
		}
		#endregion
		#region PrevPage
		/// <summary>
		/// Follows the same pattern as the other add methods, storing the handler in
		/// m_PrevPageDelegate.
		/// </summary>
		public void add_PrevPage (DSnapshotViewerEvents_PrevPageEventHandler handler)
		{
			Monitor.Enter (this);
			try
			{
				if (null == m_ConnectionPoint)
					Init ();

				DSnapshotViewerEvents_SinkHelper tmpSinkHelper = new DSnapshotViewerEvents_SinkHelper ();
				int tmpCookie = 0;
				m_ConnectionPoint.Advise (tmpSinkHelper, out tmpCookie);
				tmpSinkHelper.m_dwCookie = tmpCookie;
				tmpSinkHelper.m_PrevPageDelegate = handler;
				m_aEventSinkHelpers.Add (tmpSinkHelper);
			}
			finally 
			{
				Monitor.Exit (this);
			}
		}

		/// <summary>
		/// Removes the first PrevPage match and unadvises its cookie.
		/// </summary>
		public void remove_PrevPage (DSnapshotViewerEvents_PrevPageEventHandler handler)
		{
			Monitor.Enter (this);
			try
			{
				int intIndex = 0;
				int intCount = (null == m_aEventSinkHelpers) ? 0 : m_aEventSinkHelpers.Count;
				while (intIndex < intCount)
				{
					DSnapshotViewerEvents_SinkHelper tmpSinkHelper = (DSnapshotViewerEvents_SinkHelper) m_aEventSinkHelpers[intIndex];
					if ((null != tmpSinkHelper.m_PrevPageDelegate) && tmpSinkHelper.m_PrevPageDelegate.Equals (handler))
					{
						m_aEventSinkHelpers.RemoveAt (intIndex);
						m_ConnectionPoint.Unadvise (tmpSinkHelper.m_dwCookie);
						if (intCount <= 1)
						{
							Marshal.ReleaseComObject (m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
					intIndex += 1;
				}
			}
			finally 
			{
				Monitor.Exit (this);
			}
		}
		#endregion
		#region FirstPage
		/// <summary>
		/// Follows the same pattern as the other add methods, storing the handler in
		/// m_FirstPageDelegate.
		/// </summary>
		public void add_FirstPage (DSnapshotViewerEvents_FirstPageEventHandler handler)
		{
			Monitor.Enter (this);
			try
			{
				if (null == m_ConnectionPoint)
					Init ();

				DSnapshotViewerEvents_SinkHelper tmpSinkHelper = new DSnapshotViewerEvents_SinkHelper ();
				int tmpCookie = 0;
				m_ConnectionPoint.Advise (tmpSinkHelper, out tmpCookie);
				tmpSinkHelper.m_dwCookie = tmpCookie;
				tmpSinkHelper.m_FirstPageDelegate = handler;
				m_aEventSinkHelpers.Add (tmpSinkHelper);
			}
			finally 
			{
				Monitor.Exit (this);
			}
		}

		/// <summary>
		/// Removes the first FirstPage match and unadvises its cookie.
		/// </summary>
		public void remove_FirstPage (DSnapshotViewerEvents_FirstPageEventHandler handler)
		{
			Monitor.Enter (this);
			try
			{
				int intIndex = 0;
				int intCount = (null == m_aEventSinkHelpers) ? 0 : m_aEventSinkHelpers.Count;
				while (intIndex < intCount)
				{
					DSnapshotViewerEvents_SinkHelper tmpSinkHelper = (DSnapshotViewerEvents_SinkHelper) m_aEventSinkHelpers[intIndex];
					if ((null != tmpSinkHelper.m_FirstPageDelegate) && tmpSinkHelper.m_FirstPageDelegate.Equals (handler))
					{
						m_aEventSinkHelpers.RemoveAt (intIndex);
						m_ConnectionPoint.Unadvise (tmpSinkHelper.m_dwCookie);
						if (intCount <= 1)
						{
							Marshal.ReleaseComObject (m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
					intIndex += 1;
				}
			}
			finally 
			{
				Monitor.Exit (this);
			}
		}
		#endregion
		#endregion

		/// <summary>
		/// The cast throws InvalidCastException if the object does not implement
		/// UCOMIConnectionPointContainer. The connection point lookup is left to the first add.
		/// </summary>
		public DSnapshotViewerEvents_EventProvider (Object connectionPointContainer)
		{
			m_ConnectionPointContainer = (UCOMIConnectionPointContainer) connectionPointContainer;
		}

		/// <summary>
		/// Null before the first add and after the last removal. The add methods treat null as the
		/// signal to run Init.
		/// </summary>
		private UCOMIConnectionPoint m_ConnectionPoint;

		/// <summary>
		/// Holds one helper per successful add, in the order they were added. It is null exactly
		/// when m_ConnectionPoint is null, apart from the brief window inside Init.
		/// </summary>
		private ArrayList m_aEventSinkHelpers;
	}
}
