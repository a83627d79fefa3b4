namespace BTSTACKSERVERLib
{

    // Support for connection point _IBTFTPApiEvents
    internal sealed partial class _IBTFTPApiEvents_EventProvider : _IBTFTPApiEvents_Event, System.IDisposable
	{
		/// <summary>
		/// Container handed in at construction; the connection point is looked up from it lazily by
		/// Init, and again after the last handler is removed.
		/// </summary>
		private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
		/// <summary>
		/// One sink helper per added handler, in the order added; the helpers' cookies are what
		/// Unadvise needs later. Null whenever m_ConnectionPoint is null.
		/// </summary>
		private System.Collections.ArrayList m_aEventSinkHelpers;
		/// <summary>
		/// Null until the first add, and set back to null when the last helper is removed, so a
		/// later add runs Init again.
		/// </summary>
		private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;

		/// <summary>
		/// Looks up the connection point for this event interface by its IID and starts a fresh,
		/// empty helper list. Only called under the lock, when m_ConnectionPoint is null.
		/// </summary>
		private void Init()
		{
			System.Runtime.InteropServices.UCOMIConnectionPoint tempConnectionPoint = null;
			System.Guid tmpGUID;
			// IID of the outgoing event interface; it must match the interface the sink helper
			// implements, or the lookup finds a different connection point or none.
			tmpGUID = new System.Guid(new byte[] {205, 240, 72, 178, 4, 236, 183, 66, 187, 95, 154, 72, 118, 30, 166, 79});
			m_ConnectionPointContainer.FindConnectionPoint(ref tmpGUID, out tempConnectionPoint);
			m_ConnectionPoint = tempConnectionPoint;
			m_aEventSinkHelpers = new System.Collections.ArrayList();
		}

		/// <summary>
		/// Each added handler gets its own sink helper and its own Advise call, so the COM source
		/// keeps one connection per handler. Adding the same delegate twice gives two connections,
		/// and the handler is then called twice per event.
		/// </summary>
		public void add_OnCreate(_IBTFTPApiEvents_OnCreateEventHandler NewSink)
		{
			//Lock this instance for the following block
			System.Threading.Monitor.Enter(this);
			// Add and remove take the same lock, so the lazy Init, the Advise and the list update
			// are not interleaved with a concurrent remove that releases the connection point.
			try
			{
				//If no connection point was found then create one
				if (m_ConnectionPoint == null)
				{
					Init();
				}
                //Create a new EventSinkHelper
                _IBTFTPApiEvents_SinkHelper aEventSinkHelper = new _IBTFTPApiEvents_SinkHelper();
                int dwCookie = 0;
				// Advise hands the helper to the COM source, which may call into it from here on.
				// The returned cookie is the only key Unadvise accepts for this helper.
				m_ConnectionPoint.Advise(aEventSinkHelper, out dwCookie);
				// Kept on the helper so a remove can Unadvise exactly this connection.
				aEventSinkHelper.m_dwCookie = dwCookie;
				// Only this one delegate is set on the new helper. The source calls every helper
				// for every event, and helpers whose delegate for that event is null do nothing.
				aEventSinkHelper.m_OnCreateDelegate = NewSink;
				m_aEventSinkHelpers.Add(aEventSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Undoes one add. It finds the first helper whose OnCreate delegate equals OldSink, drops
		/// it from the list and Unadvises it; later duplicates stay connected. If nothing matches,
		/// nothing changes.
		/// </summary>
		public void remove_OnCreate(_IBTFTPApiEvents_OnCreateEventHandler OldSink)
		{
			int i;
			//Lock this instance for the following block
			System.Threading.Monitor.Enter(this);
			try
			{
				//Get the number of event sinks currently connected to the client
				int nSinkHelpers = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
				// The bound is the count taken before any removal. That holds because the loop
				// breaks right after its only RemoveAt, so the shifted list is never indexed
				// again.
				for (i = 0; i < nSinkHelpers; ++i)
				{
					//Get the current sink helper from the list
					_IBTFTPApiEvents_SinkHelper currEventSinkHelper = (_IBTFTPApiEvents_SinkHelper) m_aEventSinkHelpers[i];
					//Test if the current sink helper is the 
					//one that the client wants to remove
					if (currEventSinkHelper.m_OnCreateDelegate != null && currEventSinkHelper.m_OnCreateDelegate.Equals(OldSink) == true)
					{
						//Remove the current sink helper from the list
						m_aEventSinkHelpers.RemoveAt(i);
						//Terminate the current sink helper
						m_ConnectionPoint.Unadvise(currEventSinkHelper.m_dwCookie);
						//if there are no sinks connected then release 
						//member variables and free memory
						if (nSinkHelpers == 1)
						{
							// The count was read before RemoveAt, so 1 here means the list is now
							// empty. With no sinks left, the connection point is released and both
							// fields go back to null. The next add sees the null and runs Init.
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						// Only one helper is removed per call, and this stops indexing past the
						// end of the list that RemoveAt just shortened.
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
		/// Same scheme as add_OnCreate: one helper and one Advise per handler, with only the
		/// OnChangeFolder delegate set.
		/// </summary>
		public void add_OnChangeFolder(_IBTFTPApiEvents_OnChangeFolderEventHandler NewSink)
		{
			//Lock this instance for the following block
			System.Threading.Monitor.Enter(this);
			try
			{
				//If no connection point was found then create one
				if (m_ConnectionPoint == null)
				{
					Init();
				}
                //Create a new EventSinkHelper
                _IBTFTPApiEvents_SinkHelper aEventSinkHelper = new _IBTFTPApiEvents_SinkHelper();
                int dwCookie = 0;
				// The cookie returned here is what remove_OnChangeFolder passes to Unadvise.
				m_ConnectionPoint.Advise(aEventSinkHelper, out dwCookie);
				aEventSinkHelper.m_dwCookie = dwCookie;
				aEventSinkHelper.m_OnChangeFolderDelegate = NewSink;
				m_aEventSinkHelpers.Add(aEventSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Removes only the first helper whose OnChangeFolder delegate equals OldSink. Helpers
		/// added for other events never match, because their OnChangeFolder delegate is null.
		/// </summary>
		public void remove_OnChangeFolder(_IBTFTPApiEvents_OnChangeFolderEventHandler OldSink)
		{
			int i;
			//Lock this instance for the following block
			System.Threading.Monitor.Enter(this);
			try
			{
				//Get the number of event sinks currently connected to the client
				int nSinkHelpers = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
				for (i = 0; i < nSinkHelpers; ++i)
				{
					//Get the current sink helper from the list
					_IBTFTPApiEvents_SinkHelper currEventSinkHelper = (_IBTFTPApiEvents_SinkHelper) m_aEventSinkHelpers[i];
					//Test if the current sink helper is the 
					//one that the client wants to remove
					if (currEventSinkHelper.m_OnChangeFolderDelegate != null && currEventSinkHelper.m_OnChangeFolderDelegate.Equals(OldSink) == true)
					{
						//Remove the current sink helper from the list
						m_aEventSinkHelpers.RemoveAt(i);
						//Terminate the current sink helper
						m_ConnectionPoint.Unadvise(currEventSinkHelper.m_dwCookie);
						//if there are no sinks connected then release 
						//member variables and free memory
						if (nSinkHelpers == 1)
						{
							// A count of 1 before removal means no helpers remain, so the
							// connection point is released. The next add looks it up again.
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

		/// <summary>
		/// One helper and one Advise per handler, with only the OnFolderListing delegate set.
		/// </summary>
		public void add_OnFolderListing(_IBTFTPApiEvents_OnFolderListingEventHandler NewSink)
		{
			//Lock this instance for the following block
			System.Threading.Monitor.Enter(this);
			try
			{
				//If no connection point was found then create one
				if (m_ConnectionPoint == null)
				{
					Init();
				}
                //Create a new EventSinkHelper
                _IBTFTPApiEvents_SinkHelper aEventSinkHelper = new _IBTFTPApiEvents_SinkHelper();
                int dwCookie = 0;
				m_ConnectionPoint.Advise(aEventSinkHelper, out dwCookie);
				aEventSinkHelper.m_dwCookie = dwCookie;
				aEventSinkHelper.m_OnFolderListingDelegate = NewSink;
				m_aEventSinkHelpers.Add(aEventSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Removes the first matching OnFolderListing helper only; a second registration of the
		/// same delegate stays connected.
		/// </summary>
		public void remove_OnFolderListing(_IBTFTPApiEvents_OnFolderListingEventHandler OldSink)
		{
			int i;
			//Lock this instance for the following block
			System.Threading.Monitor.Enter(this);
			try
			{
				//Get the number of event sinks currently connected to the client
				int nSinkHelpers = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
				for (i = 0; i < nSinkHelpers; ++i)
				{
					//Get the current sink helper from the list
					_IBTFTPApiEvents_SinkHelper currEventSinkHelper = (_IBTFTPApiEvents_SinkHelper) m_aEventSinkHelpers[i];
					//Test if the current sink helper is the 
					//one that the client wants to remove
					if (currEventSinkHelper.m_OnFolderListingDelegate != null && currEventSinkHelper.m_OnFolderListingDelegate.Equals(OldSink) == true)
					{
						//Remove the current sink helper from the list
						m_aEventSinkHelpers.RemoveAt(i);
						//Terminate the current sink helper
						m_ConnectionPoint.Unadvise(currEventSinkHelper.m_dwCookie);
						//if there are no sinks connected then release 
						//member variables and free memory
						if (nSinkHelpers == 1)
						{
							// This was the last helper, so the connection point is released. A
							// following add calls Init again.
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

		/// <summary>
		/// One helper and one Advise per handler, with only the OnProgress delegate set.
		/// </summary>
		public void add_OnProgress(_IBTFTPApiEvents_OnProgressEventHandler NewSink)
		{
			//Lock this instance for the following block
			System.Threading.Monitor.Enter(this);
			try
			{
				//If no connection point was found then create one
				if (m_ConnectionPoint == null)
				{
					Init();
				}
                //Create a new EventSinkHelper
                _IBTFTPApiEvents_SinkHelper aEventSinkHelper = new _IBTFTPApiEvents_SinkHelper();
                int dwCookie = 0;
				m_ConnectionPoint.Advise(aEventSinkHelper, out dwCookie);
				aEventSinkHelper.m_dwCookie = dwCookie;
				aEventSinkHelper.m_OnProgressDelegate = NewSink;
				m_aEventSinkHelpers.Add(aEventSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Removes the first matching OnProgress helper and Unadvises it by its own cookie.
		/// </summary>
		public void remove_OnProgress(_IBTFTPApiEvents_OnProgressEventHandler OldSink)
		{
			int i;
			//Lock this instance for the following block
			System.Threading.Monitor.Enter(this);
			try
			{
				//Get the number of event sinks currently connected to the client
				int nSinkHelpers = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
				for (i = 0; i < nSinkHelpers; ++i)
				{
					//Get the current sink helper from the list
					_IBTFTPApiEvents_SinkHelper currEventSinkHelper = (_IBTFTPApiEvents_SinkHelper) m_aEventSinkHelpers[i];
					//Test if the current sink helper is the 
					//one that the client wants to remove
					if (currEventSinkHelper.m_OnProgressDelegate != null && currEventSinkHelper.m_OnProgressDelegate.Equals(OldSink) == true)
					{
						//Remove the current sink helper from the list
						m_aEventSinkHelpers.RemoveAt(i);
						//Terminate the current sink helper
						m_ConnectionPoint.Unadvise(currEventSinkHelper.m_dwCookie);
						//if there are no sinks connected then release 
						//member variables and free memory
						if (nSinkHelpers == 1)
						{
							// Runs when the list held one helper before removal. The connection
							// point is released and the fields cleared, so they match the state
							// before the first add.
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

		/// <summary>
		/// One helper and one Advise per handler, with only the OnAbort delegate set.
		/// </summary>
		public void add_OnAbort(_IBTFTPApiEvents_OnAbortEventHandler NewSink)
		{
			//Lock this instance for the following block
			System.Threading.Monitor.Enter(this);
			try
			{
				//If no connection point was found then create one
				if (m_ConnectionPoint == null)
				{
					Init();
				}
                //Create a new EventSinkHelper
                _IBTFTPApiEvents_SinkHelper aEventSinkHelper = new _IBTFTPApiEvents_SinkHelper();
                int dwCookie = 0;
				m_ConnectionPoint.Advise(aEventSinkHelper, out dwCookie);
				aEventSinkHelper.m_dwCookie = dwCookie;
				aEventSinkHelper.m_OnAbortDelegate = NewSink;
				m_aEventSinkHelpers.Add(aEventSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Removes the first matching OnAbort helper; an unmatched delegate leaves everything
		/// unchanged.
		/// </summary>
		public void remove_OnAbort(_IBTFTPApiEvents_OnAbortEventHandler OldSink)
		{
			int i;
			//Lock this instance for the following block
			System.Threading.Monitor.Enter(this);
			try
			{
				//Get the number of event sinks currently connected to the client
				int nSinkHelpers = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
				for (i = 0; i < nSinkHelpers; ++i)
				{
					//Get the current sink helper from the list
					_IBTFTPApiEvents_SinkHelper currEventSinkHelper = (_IBTFTPApiEvents_SinkHelper) m_aEventSinkHelpers[i];
					//Test if the current sink helper is the 
					//one that the client wants to remove
					if (currEventSinkHelper.m_OnAbortDelegate != null && currEventSinkHelper.m_OnAbortDelegate.Equals(OldSink) == true)
					{
						//Remove the current sink helper from the list
						m_aEventSinkHelpers.RemoveAt(i);
						//Terminate the current sink helper
						m_ConnectionPoint.Unadvise(currEventSinkHelper.m_dwCookie);
						//if there are no sinks connected then release 
						//member variables and free memory
						if (nSinkHelpers == 1)
						{
							// The list is empty, so the connection point is released and cleared.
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

		/// <summary>
		/// One helper and one Advise per handler, with only the OnDelete delegate set.
		/// </summary>
		public void add_OnDelete(_IBTFTPApiEvents_OnDeleteEventHandler NewSink)
		{
			//Lock this instance for the following block
			System.Threading.Monitor.Enter(this);
			try
			{
				//If no connection point was found then create one
				if (m_ConnectionPoint == null)
				{
					Init();
				}
                //Create a new EventSinkHelper
                _IBTFTPApiEvents_SinkHelper aEventSinkHelper = new _IBTFTPApiEvents_SinkHelper();
                int dwCookie = 0;
				m_ConnectionPoint.Advise(aEventSinkHelper, out dwCookie);
				aEventSinkHelper.m_dwCookie = dwCookie;
				aEventSinkHelper.m_OnDeleteDelegate = NewSink;
				m_aEventSinkHelpers.Add(aEventSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Removes the first matching OnDelete helper only.
		/// </summary>
		public void remove_OnDelete(_IBTFTPApiEvents_OnDeleteEventHandler OldSink)
		{
			int i;
			//Lock this instance for the following block
			System.Threading.Monitor.Enter(this);
			try
			{
				//Get the number of event sinks currently connected to the client
				int nSinkHelpers = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
				for (i = 0; i < nSinkHelpers; ++i)
				{
					//Get the current sink helper from the list
					_IBTFTPApiEvents_SinkHelper currEventSinkHelper = (_IBTFTPApiEvents_SinkHelper) m_aEventSinkHelpers[i];
					//Test if the current sink helper is the 
					//one that the client wants to remove
					if (currEventSinkHelper.m_OnDeleteDelegate != null && currEventSinkHelper.m_OnDeleteDelegate.Equals(OldSink) == true)
					{
						//Remove the current sink helper from the list
						m_aEventSinkHelpers.RemoveAt(i);
						//Terminate the current sink helper
						m_ConnectionPoint.Unadvise(currEventSinkHelper.m_dwCookie);
						//if there are no sinks connected then release 
						//member variables and free memory
						if (nSinkHelpers == 1)
						{
							// This was the last helper, so the connection point is released.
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

		/// <summary>
		/// One helper and one Advise per handler, with only the OnGet delegate set.
		/// </summary>
		public void add_OnGet(_IBTFTPApiEvents_OnGetEventHandler NewSink)
		{
			//Lock this instance for the following block
			System.Threading.Monitor.Enter(this);
			try
			{
				//If no connection point was found then create one
				if (m_ConnectionPoint == null)
				{
					Init();
				}
                //Create a new EventSinkHelper
                _IBTFTPApiEvents_SinkHelper aEventSinkHelper = new _IBTFTPApiEvents_SinkHelper();
                int dwCookie = 0;
				m_ConnectionPoint.Advise(aEventSinkHelper, out dwCookie);
				aEventSinkHelper.m_dwCookie = dwCookie;
				aEventSinkHelper.m_OnGetDelegate = NewSink;
				m_aEventSinkHelpers.Add(aEventSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Removes the first matching OnGet helper only.
		/// </summary>
		public void remove_OnGet(_IBTFTPApiEvents_OnGetEventHandler OldSink)
		{
			int i;
			//Lock this instance for the following block
			System.Threading.Monitor.Enter(this);
			try
			{
				//Get the number of event sinks currently connected to the client
				int nSinkHelpers = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
				for (i = 0; i < nSinkHelpers; ++i)
				{
					//Get the current sink helper from the list
					_IBTFTPApiEvents_SinkHelper currEventSinkHelper = (_IBTFTPApiEvents_SinkHelper) m_aEventSinkHelpers[i];
					//Test if the current sink helper is the 
					//one that the client wants to remove
					if (currEventSinkHelper.m_OnGetDelegate != null && currEventSinkHelper.m_OnGetDelegate.Equals(OldSink) == true)
					{
						//Remove the current sink helper from the list
						m_aEventSinkHelpers.RemoveAt(i);
						//Terminate the current sink helper
						m_ConnectionPoint.Unadvise(currEventSinkHelper.m_dwCookie);
						//if there are no sinks connected then release 
						//member variables and free memory
						if (nSinkHelpers == 1)
						{
							// This was the last helper, so the connection point is released.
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

		/// <summary>
		/// One helper and one Advise per handler, with only the OnPut delegate set.
		/// </summary>
		public void add_OnPut(_IBTFTPApiEvents_OnPutEventHandler NewSink)
		{
			//Lock this instance for the following block
			System.Threading.Monitor.Enter(this);
			try
			{
				//If no connection point was found then create one
				if (m_ConnectionPoint == null)
				{
					Init();
				}
                //Create a new EventSinkHelper
                _IBTFTPApiEvents_SinkHelper aEventSinkHelper = new _IBTFTPApiEvents_SinkHelper();
                int dwCookie = 0;
				m_ConnectionPoint.Advise(aEventSinkHelper, out dwCookie);
				aEventSinkHelper.m_dwCookie = dwCookie;
				aEventSinkHelper.m_OnPutDelegate = NewSink;
				m_aEventSinkHelpers.Add(aEventSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Removes the first matching OnPut helper only.
		/// </summary>
		public void remove_OnPut(_IBTFTPApiEvents_OnPutEventHandler OldSink)
		{
			int i;
			//Lock this instance for the following block
			System.Threading.Monitor.Enter(this);
			try
			{
				//Get the number of event sinks currently connected to the client
				int nSinkHelpers = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
				for (i = 0; i < nSinkHelpers; ++i)
				{
					//Get the current sink helper from the list
					_IBTFTPApiEvents_SinkHelper currEventSinkHelper = (_IBTFTPApiEvents_SinkHelper) m_aEventSinkHelpers[i];
					//Test if the current sink helper is the 
					//one that the client wants to remove
					if (currEventSinkHelper.m_OnPutDelegate != null && currEventSinkHelper.m_OnPutDelegate.Equals(OldSink) == true)
					{
						//Remove the current sink helper from the list
						m_aEventSinkHelpers.RemoveAt(i);
						//Terminate the current sink helper
						m_ConnectionPoint.Unadvise(currEventSinkHelper.m_dwCookie);
						//if there are no sinks connected then release 
						//member variables and free memory
						if (nSinkHelpers == 1)
						{
							// This was the last helper, so the connection point is released.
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

		/// <summary>
		/// One helper and one Advise per handler, with only the OnClose delegate set.
		/// </summary>
		public void add_OnClose(_IBTFTPApiEvents_OnCloseEventHandler NewSink)
		{
			//Lock this instance for the following block
			System.Threading.Monitor.Enter(this);
			try
			{
				//If no connection point was found then create one
				if (m_ConnectionPoint == null)
				{
					Init();
				}
                //Create a new EventSinkHelper
                _IBTFTPApiEvents_SinkHelper aEventSinkHelper = new _IBTFTPApiEvents_SinkHelper();
                int dwCookie = 0;
				m_ConnectionPoint.Advise(aEventSinkHelper, out dwCookie);
				aEventSinkHelper.m_dwCookie = dwCookie;
				aEventSinkHelper.m_OnCloseDelegate = NewSink;
				m_aEventSinkHelpers.Add(aEventSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Removes the first matching OnClose helper only.
		/// </summary>
		public void remove_OnClose(_IBTFTPApiEvents_OnCloseEventHandler OldSink)
		{
			int i;
			//Lock this instance for the following block
			System.Threading.Monitor.Enter(this);
			try
			{
				//Get the number of event sinks currently connected to the client
				int nSinkHelpers = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
				for (i = 0; i < nSinkHelpers; ++i)
				{
					//Get the current sink helper from the list
					_IBTFTPApiEvents_SinkHelper currEventSinkHelper = (_IBTFTPApiEvents_SinkHelper) m_aEventSinkHelpers[i];
					//Test if the current sink helper is the 
					//one that the client wants to remove
					if (currEventSinkHelper.m_OnCloseDelegate != null && currEventSinkHelper.m_OnCloseDelegate.Equals(OldSink) == true)
					{
						//Remove the current sink helper from the list
						m_aEventSinkHelpers.RemoveAt(i);
						//Terminate the current sink helper
						m_ConnectionPoint.Unadvise(currEventSinkHelper.m_dwCookie);
						//if there are no sinks connected then release 
						//member variables and free memory
						if (nSinkHelpers == 1)
						{
							// This was the last helper, so the connection point is released.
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

		/// <summary>
		/// One helper and one Advise per handler, with only the OnOpen delegate set.
		/// </summary>
		public void add_OnOpen(_IBTFTPApiEvents_OnOpenEventHandler NewSink)
		{
			//Lock this instance for the following block
			System.Threading.Monitor.Enter(this);
			try
			{
				//If no connection point was found then create one
				if (m_ConnectionPoint == null)
				{
					Init();
				}
                //Create a new EventSinkHelper
                _IBTFTPApiEvents_SinkHelper aEventSinkHelper = new _IBTFTPApiEvents_SinkHelper();
                int dwCookie = 0;
				m_ConnectionPoint.Advise(aEventSinkHelper, out dwCookie);
				aEventSinkHelper.m_dwCookie = dwCookie;
				aEventSinkHelper.m_OnOpenDelegate = NewSink;
				m_aEventSinkHelpers.Add(aEventSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Removes the first matching OnOpen helper only.
		/// </summary>
		public void remove_OnOpen(_IBTFTPApiEvents_OnOpenEventHandler OldSink)
		{
			int i;
			//Lock this instance for the following block
			System.Threading.Monitor.Enter(this);
			try
			{
				//Get the number of event sinks currently connected to the client
				int nSinkHelpers = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
				for (i = 0; i < nSinkHelpers; ++i)
				{
					//Get the current sink helper from the list
					_IBTFTPApiEvents_SinkHelper currEventSinkHelper = (_IBTFTPApiEvents_SinkHelper) m_aEventSinkHelpers[i];
					//Test if the current sink helper is the 
					//one that the client wants to remove
					if (currEventSinkHelper.m_OnOpenDelegate != null && currEventSinkHelper.m_OnOpenDelegate.Equals(OldSink) == true)
					{
						//Remove the current sink helper from the list
						m_aEventSinkHelpers.RemoveAt(i);
						//Terminate the current sink helper
						m_ConnectionPoint.Unadvise(currEventSinkHelper.m_dwCookie);
						//if there are no sinks connected then release 
						//member variables and free memory
						if (nSinkHelpers == 1)
						{
							// This was the last helper, so the connection point is released.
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

		//This method is called when an instance of the event 
		//provider is created(the constructor is called).
		public _IBTFTPApiEvents_EventProvider(object ConnectionPointContainer)
		{
			// The cast requires the source object to expose the connection point container
			// interface. Nothing is advised yet; that waits for the first add.
			m_ConnectionPointContainer = (System.Runtime.InteropServices.UCOMIConnectionPointContainer) ConnectionPointContainer;
		}

		public void Dispose()
		{
			//Call finalize
			Finalize();
			//Prevent this instance of the object from being placed in the finalization queue.
			System.GC.SuppressFinalize(this);
		}

	}

    // Support for connection point _IBTFaxApiEvents
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class _IBTFaxApiEvents_SinkHelper : _IBTFaxApiEvents
    {
		/// <summary>
		/// Set once by add_StateChange and read on each callback. A null value makes StateChange a
		/// no-op.
		/// </summary>
		public _IBTFaxApiEvents_StateChangeEventHandler m_StateChangeDelegate;
		/// <summary>
		/// Cookie from Advise. It stays 0 until the provider stores the real value, and Unadvise
		/// needs that value.
		/// </summary>
		public int m_dwCookie = 0;

		/// <summary>
		/// Called by the COM source on its own thread for every state change. It forwards all
		/// arguments unchanged to the one delegate this helper holds.
		/// </summary>
		public void StateChange(object DevObj, object PairedDevObj, object FaxObj, object HelperObj, short State, uint Reason)
		{
			if (m_StateChangeDelegate != null)
			{
				m_StateChangeDelegate(DevObj, PairedDevObj, FaxObj, HelperObj, State, Reason);
				return;
			}
		}

		/// <summary>
		/// Internal, so only the event provider creates helpers and pairs each one with an Advise
		/// cookie.
		/// </summary>
		internal _IBTFaxApiEvents_SinkHelper()
		{
			m_dwCookie = 0;
			m_StateChangeDelegate = null;
		}

	}


    // Support for connection point _IBTFaxApiEvents
    internal sealed partial class _IBTFaxApiEvents_EventProvider : _IBTFaxApiEvents_Event, System.IDisposable
	{
		private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
		private System.Collections.ArrayList m_aEventSinkHelpers;
		private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;

		/// <summary>
		/// Looks up the fax event connection point by IID and starts an empty helper list; runs
		/// under the lock only.
		/// </summary>
		private void Init()
		{
			System.Runtime.InteropServices.UCOMIConnectionPoint tempConnectionPoint = null;
			System.Guid tmpGUID;
			// IID of the fax event interface that _IBTFaxApiEvents_SinkHelper implements; the two
			// must agree.
			tmpGUID = new System.Guid(new byte[] {193, 78, 31, 99, 195, 187, 212, 17, 161, 251, 0, 144, 150, 2, 24, 203});
			m_ConnectionPointContainer.FindConnectionPoint(ref tmpGUID, out tempConnectionPoint);
			m_ConnectionPoint = tempConnectionPoint;
			m_aEventSinkHelpers = new System.Collections.ArrayList();
		}

		/// <summary>
		/// One helper and one Advise per StateChange handler. Registering a delegate twice gives
		/// two connections and two calls per event.
		/// </summary>
		public void add_StateChange(_IBTFaxApiEvents_StateChangeEventHandler NewSink)
		{
			//Lock this instance for the following block
			System.Threading.Monitor.Enter(this);
			try
			{
				//If no connection point was found then create one
				if (m_ConnectionPoint == null)
				{
					Init();
				}
                //Create a new EventSinkHelper
                _IBTFaxApiEvents_SinkHelper aEventSinkHelper = new _IBTFaxApiEvents_SinkHelper();
                int dwCookie = 0;
				// The source may call StateChange on the helper as soon as Advise returns. The
				// delegate is assigned just after, so an event in that gap is dropped by the null
				// check.
				m_ConnectionPoint.Advise(aEventSinkHelper, out dwCookie);
				aEventSinkHelper.m_dwCookie = dwCookie;
				aEventSinkHelper.m_StateChangeDelegate = NewSink;
				m_aEventSinkHelpers.Add(aEventSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Removes the first helper whose delegate equals OldSink and Unadvises it; no match leaves
		/// the state unchanged.
		/// </summary>
		public void remove_StateChange(_IBTFaxApiEvents_StateChangeEventHandler OldSink)
		{
			int i;
			//Lock this instance for the following block
			System.Threading.Monitor.Enter(this);
			try
			{
				//Get the number of event sinks currently connected to the client
				int nSinkHelpers = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
				for (i = 0; i < nSinkHelpers; ++i)
				{
					//Get the current sink helper from the list
					_IBTFaxApiEvents_SinkHelper currEventSinkHelper = (_IBTFaxApiEvents_SinkHelper) m_aEventSinkHelpers[i];
					//Test if the current sink helper is the 
					//one that the client wants to remove
					if (currEventSinkHelper.m_StateChangeDelegate != null && currEventSinkHelper.m_StateChangeDelegate.Equals(OldSink) == true)
					{
						//Remove the current sink helper from the list
						m_aEventSinkHelpers.RemoveAt(i);
						//Terminate the current sink helper
						m_ConnectionPoint.Unadvise(currEventSinkHelper.m_dwCookie);
						//if there are no sinks connected then release 
						//member variables and free memory
						if (nSinkHelpers == 1)
						{
							// The count was taken before RemoveAt, so 1 means none are left. The
							// connection point is released and cleared until the next add.
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						// Stops after one removal, since RemoveAt shifted the list under the stale
						// count.
						break;
					}
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}

		//This method is called when an instance of the event 
		//provider is created(the constructor is called).
		public _IBTFaxApiEvents_EventProvider(object ConnectionPointContainer)
		{
			// Keeps the container only; the connection point is found on the first
			// add_StateChange.
			m_ConnectionPointContainer = (System.Runtime.InteropServices.UCOMIConnectionPointContainer) ConnectionPointContainer;
		}

		public void Dispose()
		{
			//Call finalize
			Finalize();
			//Prevent this instance of the object from being placed in the finalization queue.
			System.GC.SuppressFinalize(this);
		}

	}

    // Support for connection point _IBTSecurityCallbackEvents
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class _IBTSecurityCallbackEvents_SinkHelper : _IBTSecurityCallbackEvents
    {
		/// <summary>
		/// Each helper is advised once per registered handler and normally has exactly one of these
		/// delegates set. Callbacks for events whose delegate is null return without doing
		/// anything.
		/// </summary>
		public _IBTSecurityCallbackEvents_BTSync0VcfEventCallbackEventHandler m_BTSync0VcfEventCallbackDelegate;
		public _IBTSecurityCallbackEvents_BTSyncConflictEventCallbackEventHandler m_BTSyncConflictEventCallbackDelegate;
		public _IBTSecurityCallbackEvents_BTSyncServerEventCallbackEventHandler m_BTSyncServerEventCallbackDelegate;
		public _IBTSecurityCallbackEvents_BTFTPServerEventCallbackEventHandler m_BTFTPServerEventCallbackDelegate;
		public _IBTSecurityCallbackEvents_BTOPPServerEventCallbackEventHandler m_BTOPPServerEventCallbackDelegate;
		public _IBTSecurityCallbackEvents_BTLinkKeyNotificationEventHandler m_BTLinkKeyNotificationDelegate;
		public _IBTSecurityCallbackEvents_BTAuthenticationCompleteEventHandler m_BTAuthenticationCompleteDelegate;
		public _IBTSecurityCallbackEvents_BTAuthorizeRequestEventHandler m_BTAuthorizeRequestDelegate;
		public _IBTSecurityCallbackEvents_BTPINCodeRequestEventHandler m_BTPINCodeRequestDelegate;
		/// <summary>
		/// Cookie from Advise, kept for the matching Unadvise. It is 0 until assigned.
		/// </summary>
		public int m_dwCookie = 0;

		/// <summary>
		/// Every callback below has the same shape: forward the arguments unchanged if this
		/// helper's delegate for the event is set, otherwise ignore the event. The return value is
		/// void, so the COM caller gets nothing back from the handler.
		/// </summary>
		public void BTSync0VcfEventCallback( object Dev, object Ctxt, object pIBTSyncAgent, int status, string bstrPhyAddr)
		{
			if (m_BTSync0VcfEventCallbackDelegate != null)
			{
				m_BTSync0VcfEventCallbackDelegate(Dev, Ctxt, pIBTSyncAgent, status, bstrPhyAddr);
				return;
			}
		}

		public void BTSyncConflictEventCallback( object Dev, object Ctxt, object pIBTSyncAgent, int status, string bstrPhyAddr, int local, int remote)
		{
			if (m_BTSyncConflictEventCallbackDelegate != null)
			{
				m_BTSyncConflictEventCallbackDelegate(Dev, Ctxt, pIBTSyncAgent, status, bstrPhyAddr, local, remote);
				return;
			}
		}

		public void BTSyncServerEventCallback(int nEvent, object Dev, object Ctxt, object SyncAgent, uint TotalSize, string Path)
		{
			if (m_BTSyncServerEventCallbackDelegate != null)
			{
				m_BTSyncServerEventCallbackDelegate(nEvent, Dev, Ctxt, SyncAgent, TotalSize, Path);
				return;
			}
		}

		/// <summary>
		/// TotalSize is unsigned, so a size above int.MaxValue arrives intact and not as a negative
		/// number.
		/// </summary>
		public void BTFTPServerEventCallback(int nEvent, object Dev, object Ctxt, object pIBTFTPAgent, uint TotalSize, string Path)
		{
			if (m_BTFTPServerEventCallbackDelegate != null)
			{
				m_BTFTPServerEventCallbackDelegate(nEvent, Dev, Ctxt, pIBTFTPAgent, TotalSize, Path);
				return;
			}
		}

		public void BTOPPServerEventCallback(int nEvent, object Dev, object Ctxt, object pIBTOPPAgent, uint TotalSize, string Path)
		{
			if (m_BTOPPServerEventCallbackDelegate != null)
			{
				m_BTOPPServerEventCallbackDelegate(nEvent, Dev, Ctxt, pIBTOPPAgent, TotalSize, Path);
				return;
			}
		}

		/// <summary>
		/// PhyAddr and LinkKey come through as plain objects; the handler has to cast them to
		/// whatever the source actually passes.
		/// </summary>
		public void BTLinkKeyNotification(object Dev, object Ctxt, object PhyAddr, object LinkKey)
		{
			if (m_BTLinkKeyNotificationDelegate != null)
			{
				m_BTLinkKeyNotificationDelegate(Dev, Ctxt, PhyAddr, LinkKey);
				return;
			}
		}

		public void BTAuthenticationComplete(object Dev, object Ctxt, object PhyAddr, int Status)
		{
			if (m_BTAuthenticationCompleteDelegate != null)
			{
				m_BTAuthenticationCompleteDelegate(Dev, Ctxt, PhyAddr, Status);
				return;
			}
		}

		/// <summary>
		/// Forwarded as is. Nothing here answers the request; any reply has to come from the
		/// handler through the Dev or Ctxt objects it receives.
		/// </summary>
		public void BTAuthorizeRequest(object Dev, object Ctxt, object PhyAddr, int Service, string Name)
		{
			if (m_BTAuthorizeRequestDelegate != null)
			{
				m_BTAuthorizeRequestDelegate(Dev, Ctxt, PhyAddr, Service, Name);
				return;
			}
		}

		/// <summary>
		/// As with authorization, this only forwards the request. If no PIN handler is set, the
		/// call returns without any answer.
		/// </summary>
		public void BTPINCodeRequest(object Dev, object Ctxt, object PhyAddr, string Name)
		{
			if (m_BTPINCodeRequestDelegate != null)
			{
				m_BTPINCodeRequestDelegate(Dev, Ctxt, PhyAddr, Name);
				return;
			}
		}

		/// <summary>
		/// Starts with every delegate null and the cookie at 0, so until one delegate is assigned,
		/// every incoming callback is ignored.
		/// </summary>
		internal _IBTSecurityCallbackEvents_SinkHelper()
		{
			m_dwCookie = 0;
			m_BTSync0VcfEventCallbackDelegate = null;
			m_BTSyncConflictEventCallbackDelegate = null;
			m_BTSyncServerEventCallbackDelegate = null;
			m_BTFTPServerEventCallbackDelegate = null;
			m_BTOPPServerEventCallbackDelegate = null;
			m_BTLinkKeyNotificationDelegate = null;
			m_BTAuthenticationCompleteDelegate = null;
			m_BTAuthorizeRequestDelegate = null;
			m_BTPINCodeRequestDelegate = null;
		}

    }

}
