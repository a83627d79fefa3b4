namespace DirectAnimation
{
    #region Using directives
    using System;
    using System.Collections;
    using System.Runtime.InteropServices;

    #endregion

    internal sealed partial class _IDAViewerControlEvents_EventProvider : _IDAViewerControlEvents_Event, IDisposable
    {
		// finds the connection point for the viewer control events and creates the sink helper list.
        void Init()
		{
			// Init runs only while m_ConnectionPoint is null: on the first subscription, and again
			// after the last remove has released the connection point.
			UCOMIConnectionPoint tmpConnectionPoint = null;
			// FindConnectionPoint needs the IID of the outgoing events interface. This value must
			// stay as it is, or no connection point will match.
			Guid tmpEventsGuid = new Guid(0x3584f274, 0x61ea, 0x11d2, 0x8b, 0xd9, 0x0, 0xc0, 0x4f, 0xc2, 0xf5, 0x1d);
			m_ConnectionPointContainer.FindConnectionPoint(ref tmpEventsGuid, out tmpConnectionPoint);
			m_ConnectionPoint = tmpConnectionPoint;
			// A fresh list is made on every Init, because the last remove sets the old one to null
			// together with the connection point.
			m_aEventSinkHelpers = new ArrayList();
        }

		#region EventProvider implementation
        /// <summary>
        /// Every subscription gets its own sink helper and its own Advise cookie. Adding the same
        /// handler twice advises twice, and it takes two removes to undo.
        /// </summary>
        public void add_Resume(_IDAViewerControlEvents_ResumeEventHandler handler)
		{
			// One lock covers every event kind, because all of them share m_ConnectionPoint and
			// m_aEventSinkHelpers.
			lock(this) 
			{
				if (m_ConnectionPoint == null) 
				{
					Init();
				}
				// Create a new sinkhelper
				_IDAViewerControlEvents_SinkHelper _sinkHelper = new _IDAViewerControlEvents_SinkHelper();
				int cookie;
				// Advise runs before the helper is recorded. If it throws, the helper never enters
				// the list and nothing needs undoing.
				m_ConnectionPoint.Advise(_sinkHelper, out cookie);
				// The cookie is the only handle Unadvise accepts, so it is kept with the helper
				// that was advised.
				_sinkHelper.m_dwCookie = cookie;
				_sinkHelper.m_ResumeDelegate = handler;
				m_aEventSinkHelpers.Add(_sinkHelper);
			}
        }
        /// <summary>
        /// Removes only the first helper whose Resume delegate equals the handler. If none matches,
        /// the loop ends and nothing changes.
        /// </summary>
        public void remove_Resume(_IDAViewerControlEvents_ResumeEventHandler handler)
		{
			lock(this) 
			{
				// we should already have a connection point setup if we are Removing and event!
				int counter = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;

				// counter is read once, so the loop must stop as soon as RemoveAt shifts the list.
				// The break below does that.
				for (int i = 0; i < counter; i ++) 
				{
					_IDAViewerControlEvents_SinkHelper tmpEventSinkHelper = (_IDAViewerControlEvents_SinkHelper)m_aEventSinkHelpers[i];
					// All event kinds share one helper list. Helpers made for other events leave
					// m_ResumeDelegate null, and this check skips them.
					if ((tmpEventSinkHelper.m_ResumeDelegate != null) && (tmpEventSinkHelper.m_ResumeDelegate.Equals(handler))) 
					{
						m_aEventSinkHelpers.RemoveAt(i);

						// unadvise if the we have no more sink to sink a event for us.
						m_ConnectionPoint.Unadvise(tmpEventSinkHelper.m_dwCookie);
						// counter holds the count from before RemoveAt, so 1 means the list is now
						// empty. Example: with one Pause helper and one Resume helper, removing
						// Resume sees 2 and keeps the connection point.
						if (counter == 1) 
						{
							// The connection point's runtime wrapper is released and both fields
							// go to null together, so the next add goes through Init again.
							Marshal.ReleaseComObject(m_ConnectionPoint);
							this.m_ConnectionPoint = null;
							this.m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
		}
        /// <summary>
        /// Same steps as add_Resume, but the handler goes in m_PauseDelegate; remove_Pause below
        /// matches on that field.
        /// </summary>
        public void add_Pause(_IDAViewerControlEvents_PauseEventHandler handler)
		{
			lock(this) 
			{
				if (m_ConnectionPoint == null) 
				{
					Init();
				}
				// Create a new sinkhelper
				_IDAViewerControlEvents_SinkHelper _sinkHelper = new _IDAViewerControlEvents_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(_sinkHelper, out cookie);
				_sinkHelper.m_dwCookie = cookie;
				_sinkHelper.m_PauseDelegate = handler;
				m_aEventSinkHelpers.Add(_sinkHelper);
			}
        }
        public void remove_Pause(_IDAViewerControlEvents_PauseEventHandler handler)
		{
			lock(this) 
			{
				// we should already have a connection point setup if we are Removing and event!
				int counter = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;

				for (int i = 0; i < counter; i ++) 
				{
					_IDAViewerControlEvents_SinkHelper tmpEventSinkHelper = (_IDAViewerControlEvents_SinkHelper)m_aEventSinkHelpers[i];
					if ((tmpEventSinkHelper.m_PauseDelegate != null) && (tmpEventSinkHelper.m_PauseDelegate.Equals(handler))) 
					{
						m_aEventSinkHelpers.RemoveAt(i);

						// unadvise if the we have no more sink to sink a event for us.
						m_ConnectionPoint.Unadvise(tmpEventSinkHelper.m_dwCookie);
						if (counter == 1) 
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							this.m_ConnectionPoint = null;
							this.m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
		}
        /// <summary>
        /// Same steps as add_Resume, but the handler goes in m_StopDelegate; remove_Stop below
        /// matches on that field.
        /// </summary>
        public void add_Stop(_IDAViewerControlEvents_StopEventHandler handler)
		{
			lock(this) 
			{
				if (m_ConnectionPoint == null) 
				{
					Init();
				}
				// Create a new sinkhelper
				_IDAViewerControlEvents_SinkHelper _sinkHelper = new _IDAViewerControlEvents_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(_sinkHelper, out cookie);
				_sinkHelper.m_dwCookie = cookie;
				_sinkHelper.m_StopDelegate = handler;
				m_aEventSinkHelpers.Add(_sinkHelper);
			}
        }
        public void remove_Stop(_IDAViewerControlEvents_StopEventHandler handler)
		{
			lock(this) 
			{
				// we should already have a connection point setup if we are Removing and event!
				int counter = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;

				for (int i = 0; i < counter; i ++) 
				{
					_IDAViewerControlEvents_SinkHelper tmpEventSinkHelper = (_IDAViewerControlEvents_SinkHelper)m_aEventSinkHelpers[i];
					if ((tmpEventSinkHelper.m_StopDelegate != null) && (tmpEventSinkHelper.m_StopDelegate.Equals(handler))) 
					{
						m_aEventSinkHelpers.RemoveAt(i);

						// unadvise if the we have no more sink to sink a event for us.
						m_ConnectionPoint.Unadvise(tmpEventSinkHelper.m_dwCookie);
						if (counter == 1) 
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							this.m_ConnectionPoint = null;
							this.m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
		}
        /// <summary>
        /// Same steps as add_Resume, but the handler goes in m_ErrorDelegate; remove_Error below
        /// matches on that field.
        /// </summary>
        public void add_Error(_IDAViewerControlEvents_ErrorEventHandler handler)
		{
			lock(this) 
			{
				if (m_ConnectionPoint == null) 
				{
					Init();
				}
				// Create a new sinkhelper
				_IDAViewerControlEvents_SinkHelper _sinkHelper = new _IDAViewerControlEvents_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(_sinkHelper, out cookie);
				_sinkHelper.m_dwCookie = cookie;
				_sinkHelper.m_ErrorDelegate = handler;
				m_aEventSinkHelpers.Add(_sinkHelper);
			}
        }
        public void remove_Error(_IDAViewerControlEvents_ErrorEventHandler handler)
		{
			lock(this) 
			{
				// we should already have a connection point setup if we are Removing and event!
				int counter = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;

				for (int i = 0; i < counter; i ++) 
				{
					_IDAViewerControlEvents_SinkHelper tmpEventSinkHelper = (_IDAViewerControlEvents_SinkHelper)m_aEventSinkHelpers[i];
					if ((tmpEventSinkHelper.m_ErrorDelegate != null) && (tmpEventSinkHelper.m_ErrorDelegate.Equals(handler))) 
					{
						m_aEventSinkHelpers.RemoveAt(i);

						// unadvise if the we have no more sink to sink a event for us.
						m_ConnectionPoint.Unadvise(tmpEventSinkHelper.m_dwCookie);
						if (counter == 1) 
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							this.m_ConnectionPoint = null;
							this.m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
		}
        /// <summary>
        /// Same steps as add_Resume, but the handler goes in m_KeyDownDelegate; remove_KeyDown
        /// below matches on that field.
        /// </summary>
        public void add_KeyDown(_IDAViewerControlEvents_KeyDownEventHandler handler)
		{
			lock(this) 
			{
				if (m_ConnectionPoint == null) 
				{
					Init();
				}
				// Create a new sinkhelper
				_IDAViewerControlEvents_SinkHelper _sinkHelper = new _IDAViewerControlEvents_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(_sinkHelper, out cookie);
				_sinkHelper.m_dwCookie = cookie;
				_sinkHelper.m_KeyDownDelegate = handler;
				m_aEventSinkHelpers.Add(_sinkHelper);
			}
        }
        public void remove_KeyDown(_IDAViewerControlEvents_KeyDownEventHandler handler)
		{
			lock(this) 
			{
				// we should already have a connection point setup if we are Removing and event!
				int counter = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;

				for (int i = 0; i < counter; i ++) 
				{
					_IDAViewerControlEvents_SinkHelper tmpEventSinkHelper = (_IDAViewerControlEvents_SinkHelper)m_aEventSinkHelpers[i];
					if ((tmpEventSinkHelper.m_KeyDownDelegate != null) && (tmpEventSinkHelper.m_KeyDownDelegate.Equals(handler))) 
					{
						m_aEventSinkHelpers.RemoveAt(i);

						// unadvise if the we have no more sink to sink a event for us.
						m_ConnectionPoint.Unadvise(tmpEventSinkHelper.m_dwCookie);
						if (counter == 1) 
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							this.m_ConnectionPoint = null;
							this.m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
		}
        /// <summary>
        /// Same steps as add_Resume, but the handler goes in m_KeyUpDelegate; remove_KeyUp below
        /// matches on that field.
        /// </summary>
        public void add_KeyUp(_IDAViewerControlEvents_KeyUpEventHandler handler)
		{
			lock(this) 
			{
				if (m_ConnectionPoint == null) 
				{
					Init();
				}
				// Create a new sinkhelper
				_IDAViewerControlEvents_SinkHelper _sinkHelper = new _IDAViewerControlEvents_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(_sinkHelper, out cookie);
				_sinkHelper.m_dwCookie = cookie;
				_sinkHelper.m_KeyUpDelegate = handler;
				m_aEventSinkHelpers.Add(_sinkHelper);
			}
        }
        public void remove_KeyUp(_IDAViewerControlEvents_KeyUpEventHandler handler)
		{
			lock(this) 
			{
				// we should already have a connection point setup if we are Removing and event!
				int counter = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;

				for (int i = 0; i < counter; i ++) 
				{
					_IDAViewerControlEvents_SinkHelper tmpEventSinkHelper = (_IDAViewerControlEvents_SinkHelper)m_aEventSinkHelpers[i];
					if ((tmpEventSinkHelper.m_KeyUpDelegate != null) && (tmpEventSinkHelper.m_KeyUpDelegate.Equals(handler))) 
					{
						m_aEventSinkHelpers.RemoveAt(i);

						// unadvise if the we have no more sink to sink a event for us.
						m_ConnectionPoint.Unadvise(tmpEventSinkHelper.m_dwCookie);
						if (counter == 1) 
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							this.m_ConnectionPoint = null;
							this.m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
		}
        /// <summary>
        /// Same steps as add_Resume, but the handler goes in m_KeyPressDelegate; remove_KeyPress
        /// below matches on that field.
        /// </summary>
        public void add_KeyPress(_IDAViewerControlEvents_KeyPressEventHandler handler)
		{
			lock(this) 
			{
				if (m_ConnectionPoint == null) 
				{
					Init();
				}
				// Create a new sinkhelper
				_IDAViewerControlEvents_SinkHelper _sinkHelper = new _IDAViewerControlEvents_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(_sinkHelper, out cookie);
				_sinkHelper.m_dwCookie = cookie;
				_sinkHelper.m_KeyPressDelegate = handler;
				m_aEventSinkHelpers.Add(_sinkHelper);
			}
        }
        public void remove_KeyPress(_IDAViewerControlEvents_KeyPressEventHandler handler)
		{
			lock(this) 
			{
				// we should already have a connection point setup if we are Removing and event!
				int counter = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;

				for (int i = 0; i < counter; i ++) 
				{
					_IDAViewerControlEvents_SinkHelper tmpEventSinkHelper = (_IDAViewerControlEvents_SinkHelper)m_aEventSinkHelpers[i];
					if ((tmpEventSinkHelper.m_KeyPressDelegate != null) && (tmpEventSinkHelper.m_KeyPressDelegate.Equals(handler))) 
					{
						m_aEventSinkHelpers.RemoveAt(i);

						// unadvise if the we have no more sink to sink a event for us.
						m_ConnectionPoint.Unadvise(tmpEventSinkHelper.m_dwCookie);
						if (counter == 1) 
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							this.m_ConnectionPoint = null;
							this.m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
		}
        /// <summary>
        /// Same steps as add_Resume, but the handler goes in m_ClickDelegate; remove_Click below
        /// matches on that field.
        /// </summary>
        public void add_Click(_IDAViewerControlEvents_ClickEventHandler handler)
		{
			lock(this) 
			{
				if (m_ConnectionPoint == null) 
				{
					Init();
				}
				// Create a new sinkhelper
				_IDAViewerControlEvents_SinkHelper _sinkHelper = new _IDAViewerControlEvents_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(_sinkHelper, out cookie);
				_sinkHelper.m_dwCookie = cookie;
				_sinkHelper.m_ClickDelegate = handler;
				m_aEventSinkHelpers.Add(_sinkHelper);
			}
        }
        public void remove_Click(_IDAViewerControlEvents_ClickEventHandler handler)
		{
			lock(this) 
			{
				// we should already have a connection point setup if we are Removing and event!
				int counter = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;

				for (int i = 0; i < counter; i ++) 
				{
					_IDAViewerControlEvents_SinkHelper tmpEventSinkHelper = (_IDAViewerControlEvents_SinkHelper)m_aEventSinkHelpers[i];
					if ((tmpEventSinkHelper.m_ClickDelegate != null) && (tmpEventSinkHelper.m_ClickDelegate.Equals(handler))) 
					{
						m_aEventSinkHelpers.RemoveAt(i);

						// unadvise if the we have no more sink to sink a event for us.
						m_ConnectionPoint.Unadvise(tmpEventSinkHelper.m_dwCookie);
						if (counter == 1) 
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							this.m_ConnectionPoint = null;
							this.m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
		}
        /// <summary>
        /// Same steps as add_Resume, but the handler goes in m_MouseMoveDelegate; remove_MouseMove
        /// below matches on that field.
        /// </summary>
        public void add_MouseMove(_IDAViewerControlEvents_MouseMoveEventHandler handler)
		{
			lock(this) 
			{
				if (m_ConnectionPoint == null) 
				{
					Init();
				}
				// Create a new sinkhelper
				_IDAViewerControlEvents_SinkHelper _sinkHelper = new _IDAViewerControlEvents_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(_sinkHelper, out cookie);
				_sinkHelper.m_dwCookie = cookie;
				_sinkHelper.m_MouseMoveDelegate = handler;
				m_aEventSinkHelpers.Add(_sinkHelper);
			}
        }
        public void remove_MouseMove(_IDAViewerControlEvents_MouseMoveEventHandler handler)
		{
			lock(this) 
			{
				// we should already have a connection point setup if we are Removing and event!
				int counter = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;

				for (int i = 0; i < counter; i ++) 
				{
					_IDAViewerControlEvents_SinkHelper tmpEventSinkHelper = (_IDAViewerControlEvents_SinkHelper)m_aEventSinkHelpers[i];
					if ((tmpEventSinkHelper.m_MouseMoveDelegate != null) && (tmpEventSinkHelper.m_MouseMoveDelegate.Equals(handler))) 
					{
						m_aEventSinkHelpers.RemoveAt(i);

						// unadvise if the we have no more sink to sink a event for us.
						m_ConnectionPoint.Unadvise(tmpEventSinkHelper.m_dwCookie);
						if (counter == 1) 
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							this.m_ConnectionPoint = null;
							this.m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
		}
        /// <summary>
        /// Same steps as add_Resume, but the handler goes in m_MouseDownDelegate; remove_MouseDown
        /// below matches on that field.
        /// </summary>
        public void add_MouseDown(_IDAViewerControlEvents_MouseDownEventHandler handler)
		{
			lock(this) 
			{
				if (m_ConnectionPoint == null) 
				{
					Init();
				}
				// Create a new sinkhelper
				_IDAViewerControlEvents_SinkHelper _sinkHelper = new _IDAViewerControlEvents_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(_sinkHelper, out cookie);
				_sinkHelper.m_dwCookie = cookie;
				_sinkHelper.m_MouseDownDelegate = handler;
				m_aEventSinkHelpers.Add(_sinkHelper);
			}
        }
        public void remove_MouseDown(_IDAViewerControlEvents_MouseDownEventHandler handler)
		{
			lock(this) 
			{
				// we should already have a connection point setup if we are Removing and event!
				int counter = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;

				for (int i = 0; i < counter; i ++) 
				{
					_IDAViewerControlEvents_SinkHelper tmpEventSinkHelper = (_IDAViewerControlEvents_SinkHelper)m_aEventSinkHelpers[i];
					if ((tmpEventSinkHelper.m_MouseDownDelegate != null) && (tmpEventSinkHelper.m_MouseDownDelegate.Equals(handler))) 
					{
						m_aEventSinkHelpers.RemoveAt(i);

						// unadvise if the we have no more sink to sink a event for us.
						m_ConnectionPoint.Unadvise(tmpEventSinkHelper.m_dwCookie);
						if (counter == 1) 
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							this.m_ConnectionPoint = null;
							this.m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
		}
        /// <summary>
        /// Same steps as add_Resume, but the handler goes in m_MouseUpDelegate; remove_MouseUp
        /// below matches on that field.
        /// </summary>
        public void add_MouseUp(_IDAViewerControlEvents_MouseUpEventHandler handler)
		{
			lock(this) 
			{
				if (m_ConnectionPoint == null) 
				{
					Init();
				}
				// Create a new sinkhelper
				_IDAViewerControlEvents_SinkHelper _sinkHelper = new _IDAViewerControlEvents_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(_sinkHelper, out cookie);
				_sinkHelper.m_dwCookie = cookie;
				_sinkHelper.m_MouseUpDelegate = handler;
				m_aEventSinkHelpers.Add(_sinkHelper);
			}
        }
        public void remove_MouseUp(_IDAViewerControlEvents_MouseUpEventHandler handler)
		{
			lock(this) 
			{
				// we should already have a connection point setup if we are Removing and event!
				int counter = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;

				for (int i = 0; i < counter; i ++) 
				{
					_IDAViewerControlEvents_SinkHelper tmpEventSinkHelper = (_IDAViewerControlEvents_SinkHelper)m_aEventSinkHelpers[i];
					if ((tmpEventSinkHelper.m_MouseUpDelegate != null) && (tmpEventSinkHelper.m_MouseUpDelegate.Equals(handler))) 
					{
						m_aEventSinkHelpers.RemoveAt(i);

						// unadvise if the we have no more sink to sink a event for us.
						m_ConnectionPoint.Unadvise(tmpEventSinkHelper.m_dwCookie);
						if (counter == 1) 
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							this.m_ConnectionPoint = null;
							this.m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
		}
        /// <summary>
        /// Same steps as add_Resume, but the handler goes in m_StartDelegate; remove_Start below
        /// matches on that field.
        /// </summary>
        public void add_Start(_IDAViewerControlEvents_StartEventHandler handler)
		{
			lock(this) 
			{
				if (m_ConnectionPoint == null) 
				{
					Init();
				}
				// Create a new sinkhelper
				_IDAViewerControlEvents_SinkHelper _sinkHelper = new _IDAViewerControlEvents_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(_sinkHelper, out cookie);
				_sinkHelper.m_dwCookie = cookie;
				_sinkHelper.m_StartDelegate = handler;
				m_aEventSinkHelpers.Add(_sinkHelper);
			}
        }
        public void remove_Start(_IDAViewerControlEvents_StartEventHandler handler)
		{
			lock(this) 
			{
				// we should already have a connection point setup if we are Removing and event!
				int counter = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;

				for (int i = 0; i < counter; i ++) 
				{
					_IDAViewerControlEvents_SinkHelper tmpEventSinkHelper = (_IDAViewerControlEvents_SinkHelper)m_aEventSinkHelpers[i];
					if ((tmpEventSinkHelper.m_StartDelegate != null) && (tmpEventSinkHelper.m_StartDelegate.Equals(handler))) 
					{
						m_aEventSinkHelpers.RemoveAt(i);

						// unadvise if the we have no more sink to sink a event for us.
						m_ConnectionPoint.Unadvise(tmpEventSinkHelper.m_dwCookie);
						if (counter == 1) 
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							this.m_ConnectionPoint = null;
							this.m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
		}
		#endregion

        /// <summary>
        /// The cast throws InvalidCastException if container is not a connection point container.
        /// No connection point is looked up until the first add.
        /// </summary>
        public _IDAViewerControlEvents_EventProvider(object container)
        {
	        m_ConnectionPointContainer = (UCOMIConnectionPointContainer)container;
        }

		#region IDisposable implementation
        /// <summary>
        /// Runs the provider's Finalize cleanup now, then SuppressFinalize keeps the garbage
        /// collector from running it a second time.
        /// </summary>
        public void Dispose()
        {
	        Finalize();
            GC.SuppressFinalize(this);
        }
		#endregion

		// maintain a list of sink helpers to events, so that garbage collection doesn't affect us.
        private UCOMIConnectionPointContainer m_ConnectionPointContainer = null;
        /// <summary>
        /// Null before the first add and after the last remove. It is set and cleared together with
        /// m_ConnectionPoint.
        /// </summary>
        private ArrayList m_aEventSinkHelpers = null;
        /// <summary>
        /// A null value here is the signal that Init must run before the next Advise.
        /// </summary>
        private UCOMIConnectionPoint m_ConnectionPoint = null;

	}
}
