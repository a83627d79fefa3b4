namespace MSVidCtlLib
{
using System;
using System.Runtime.InteropServices;

	// The source interfaces that MSVidAnalogTunerDeviceClass and MSVidAudioRendererClass name in
	// their ComSourceInterfaces; the code gives no Guid and no events for them.

	public interface IMSVidAnalogTunerEvent
	{
	}

	[ComEventInterface(typeof(IMSVidAnalogTunerEvent), typeof(IMSVidAnalogTunerEvent_EventProvider))]
	[ComVisible(false)]
	public interface IMSVidAnalogTunerEvent_Event
	{
	}

	[ClassInterface(ClassInterfaceType.None)]
	public sealed class IMSVidAnalogTunerEvent_SinkHelper: MSVidCtlLib.IMSVidAnalogTunerEvent
	{
		public int m_dwCookie;

		internal IMSVidAnalogTunerEvent_SinkHelper()
		{
			m_dwCookie = 0;
		}
	} // Class IMSVidAnalogTunerEvent_SinkHelper
	sealed class IMSVidAnalogTunerEvent_EventProvider:  MSVidCtlLib.IMSVidAnalogTunerEvent_Event , System.IDisposable
	{
		public IMSVidAnalogTunerEvent_EventProvider(object container)
		{
			m_ConnectionPointContainer = (System.Runtime.InteropServices.UCOMIConnectionPointContainer) container;
		}
		public void Dispose()
		{
			System.GC.SuppressFinalize(this);
		}
		private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer = null;
	} // Class IMSVidAnalogTunerEvent_EventProvider

	public interface IMSVidAudioRendererEvent
	{
	}

	[ComEventInterface(typeof(IMSVidAudioRendererEvent), typeof(IMSVidAudioRendererEvent_EventProvider))]
	[ComVisible(false)]
	public interface IMSVidAudioRendererEvent_Event
	{
	}

	[ClassInterface(ClassInterfaceType.None)]
	public sealed class IMSVidAudioRendererEvent_SinkHelper: MSVidCtlLib.IMSVidAudioRendererEvent
	{
		public int m_dwCookie;

		internal IMSVidAudioRendererEvent_SinkHelper()
		{
			m_dwCookie = 0;
		}
	} // Class IMSVidAudioRendererEvent_SinkHelper
	sealed class IMSVidAudioRendererEvent_EventProvider:  MSVidCtlLib.IMSVidAudioRendererEvent_Event , System.IDisposable
	{
		public IMSVidAudioRendererEvent_EventProvider(object container)
		{
			m_ConnectionPointContainer = (System.Runtime.InteropServices.UCOMIConnectionPointContainer) container;
		}
		public void Dispose()
		{
			System.GC.SuppressFinalize(this);
		}
		private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer = null;
	} // Class IMSVidAudioRendererEvent_EventProvider

	[ComEventInterface(typeof(_IMSVidCtlEvents), typeof(_IMSVidCtlEvents_EventProvider))]
	[ComVisible(false)]
	public interface _IMSVidCtlEvents_Event
	{
		event _IMSVidCtlEvents_ClickEventHandler Click;
		event _IMSVidCtlEvents_DblClickEventHandler DblClick;
		event _IMSVidCtlEvents_KeyDownEventHandler KeyDown;
		event _IMSVidCtlEvents_KeyPressEventHandler KeyPress;
		event _IMSVidCtlEvents_KeyUpEventHandler KeyUp;
		event _IMSVidCtlEvents_MouseDownEventHandler MouseDown;
		event _IMSVidCtlEvents_MouseMoveEventHandler MouseMove;
		event _IMSVidCtlEvents_MouseUpEventHandler MouseUp;
		event _IMSVidCtlEvents_ErrorEventHandler Error;
		event _IMSVidCtlEvents_StateChangeEventHandler StateChange;
	}

	[ClassInterface(ClassInterfaceType.None)]
	public sealed class _IMSVidCtlEvents_SinkHelper: MSVidCtlLib._IMSVidCtlEvents
	{
		public MSVidCtlLib._IMSVidCtlEvents_ClickEventHandler m_ClickDelegate ;
		public MSVidCtlLib._IMSVidCtlEvents_DblClickEventHandler m_DblClickDelegate ;
		public MSVidCtlLib._IMSVidCtlEvents_KeyDownEventHandler m_KeyDownDelegate ;
		public MSVidCtlLib._IMSVidCtlEvents_KeyPressEventHandler m_KeyPressDelegate ;
		public MSVidCtlLib._IMSVidCtlEvents_KeyUpEventHandler m_KeyUpDelegate ;
		public MSVidCtlLib._IMSVidCtlEvents_MouseDownEventHandler m_MouseDownDelegate ;
		public MSVidCtlLib._IMSVidCtlEvents_MouseMoveEventHandler m_MouseMoveDelegate ;
		public MSVidCtlLib._IMSVidCtlEvents_MouseUpEventHandler m_MouseUpDelegate ;
		public MSVidCtlLib._IMSVidCtlEvents_ErrorEventHandler m_ErrorDelegate ;
		public MSVidCtlLib._IMSVidCtlEvents_StateChangeEventHandler m_StateChangeDelegate ;
		public int m_dwCookie;

		public void Click()
		{
			if (m_ClickDelegate != null)
				m_ClickDelegate();
			return ;
		}
		public void DblClick()
		{
			if (m_DblClickDelegate != null)
				m_DblClickDelegate();
			return ;
		}
		public void KeyDown(ref short KeyCode, short Shift)
		{
			if (m_KeyDownDelegate != null)
				m_KeyDownDelegate(ref KeyCode, Shift);
			return ;
		}
		public void KeyPress(ref short KeyAscii)
		{
			if (m_KeyPressDelegate != null)
				m_KeyPressDelegate(ref KeyAscii);
			return ;
		}
		public void KeyUp(ref short KeyCode, short Shift)
		{
			if (m_KeyUpDelegate != null)
				m_KeyUpDelegate(ref KeyCode, Shift);
			return ;
		}
		public void MouseDown(short Button, short Shift, int x, int y)
		{
			if (m_MouseDownDelegate != null)
				m_MouseDownDelegate(Button, Shift, x, y);
			return ;
		}
		public void MouseMove(short Button, short Shift, int x, int y)
		{
			if (m_MouseMoveDelegate != null)
				m_MouseMoveDelegate(Button, Shift, x, y);
			return ;
		}
		public void MouseUp(short Button, short Shift, int x, int y)
		{
			if (m_MouseUpDelegate != null)
				m_MouseUpDelegate(Button, Shift, x, y);
			return ;
		}
		public void Error(short Number, ref string Description, int Scode, string Source, string HelpFile, int HelpContext, ref sbyte CancelDisplay)
		{
			if (m_ErrorDelegate != null)
				m_ErrorDelegate(Number, ref Description, Scode, Source, HelpFile, HelpContext, ref CancelDisplay);
			return ;
		}
		public void StateChange(global::MSVidCtlLib.MSVidCtlStateList PrevState, global::MSVidCtlLib.MSVidCtlStateList CurrState)
		{
			if (m_StateChangeDelegate != null)
				m_StateChangeDelegate(PrevState, CurrState);
			return ;
		}
		internal _IMSVidCtlEvents_SinkHelper()
		{
			m_dwCookie = 0;
			m_ClickDelegate = null;
			m_DblClickDelegate = null;
			m_KeyDownDelegate = null;
			m_KeyPressDelegate = null;
			m_KeyUpDelegate = null;
			m_MouseDownDelegate = null;
			m_MouseMoveDelegate = null;
			m_MouseUpDelegate = null;
			m_ErrorDelegate = null;
			m_StateChangeDelegate = null;
		}
	} // Class _IMSVidCtlEvents_SinkHelper
	sealed class _IMSVidCtlEvents_EventProvider:  MSVidCtlLib._IMSVidCtlEvents_Event , System.IDisposable
	{
		void Init()
		{
			System.Runtime.InteropServices.UCOMIConnectionPoint ifc = null ;
			System.Guid g = new System.Guid(unchecked((int)0xb0edf164), unchecked((short)0x910a), unchecked((short)0x11D2), unchecked((byte)0xb6), unchecked((byte)0x32), unchecked((byte)0x00), unchecked((byte)0xc0), unchecked((byte)0x4f), unchecked((byte)0x79), unchecked((byte)0x49), unchecked((byte)0x8e));
			m_ConnectionPointContainer.FindConnectionPoint(ref g,out ifc );
			m_ConnectionPoint = ifc;
			m_aEventSinkHelpers = new System.Collections.ArrayList();
		}

		public void add_Click(MSVidCtlLib._IMSVidCtlEvents_ClickEventHandler _IMSVidCtlEventsDelegate )
		{
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();
				int dwCookie = 0;
				MSVidCtlLib._IMSVidCtlEvents_SinkHelper EventSinkHelper = new MSVidCtlLib._IMSVidCtlEvents_SinkHelper();
				m_ConnectionPoint.Advise(EventSinkHelper,out dwCookie );
				EventSinkHelper.m_dwCookie = dwCookie;
				EventSinkHelper.m_ClickDelegate= _IMSVidCtlEventsDelegate;
				m_aEventSinkHelpers.Add(EventSinkHelper);
			}
		}
		public void remove_Click(MSVidCtlLib._IMSVidCtlEvents_ClickEventHandler _IMSVidCtlEventsDelegate )
		{
			lock(this)
			{
				if (m_aEventSinkHelpers == null)
					return;
				int iMax = m_aEventSinkHelpers.Count;
				for( int iCur = 0; iCur < iMax ; iCur++)
				{
					MSVidCtlLib._IMSVidCtlEvents_SinkHelper EventSinkHelper = (MSVidCtlLib._IMSVidCtlEvents_SinkHelper) this.m_aEventSinkHelpers[iCur];
					if( EventSinkHelper.m_ClickDelegate != null && EventSinkHelper.m_ClickDelegate.Equals(_IMSVidCtlEventsDelegate) == true)
					{
						this.m_aEventSinkHelpers.RemoveAt(iCur);
						m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
						if ( iMax <= 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null ;
							m_aEventSinkHelpers = null ;
						}
						break;
					} // if
				}  // for
			}
		}
		public void add_DblClick(MSVidCtlLib._IMSVidCtlEvents_DblClickEventHandler _IMSVidCtlEventsDelegate )
		{
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();
				int dwCookie = 0;
				MSVidCtlLib._IMSVidCtlEvents_SinkHelper EventSinkHelper = new MSVidCtlLib._IMSVidCtlEvents_SinkHelper();
				m_ConnectionPoint.Advise(EventSinkHelper,out dwCookie );
				EventSinkHelper.m_dwCookie = dwCookie;
				EventSinkHelper.m_DblClickDelegate= _IMSVidCtlEventsDelegate;
				m_aEventSinkHelpers.Add(EventSinkHelper);
			}
		}
		public void remove_DblClick(MSVidCtlLib._IMSVidCtlEvents_DblClickEventHandler _IMSVidCtlEventsDelegate )
		{
			lock(this)
			{
				if (m_aEventSinkHelpers == null)
					return;
				int iMax = m_aEventSinkHelpers.Count;
				for( int iCur = 0; iCur < iMax ; iCur++)
				{
					MSVidCtlLib._IMSVidCtlEvents_SinkHelper EventSinkHelper = (MSVidCtlLib._IMSVidCtlEvents_SinkHelper) this.m_aEventSinkHelpers[iCur];
					if( EventSinkHelper.m_DblClickDelegate != null && EventSinkHelper.m_DblClickDelegate.Equals(_IMSVidCtlEventsDelegate) == true)
					{
						this.m_aEventSinkHelpers.RemoveAt(iCur);
						m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
						if ( iMax <= 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null ;
							m_aEventSinkHelpers = null ;
						}
						break;
					} // if
				}  // for
			}
		}
		public void add_KeyDown(MSVidCtlLib._IMSVidCtlEvents_KeyDownEventHandler _IMSVidCtlEventsDelegate )
		{
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();
				int dwCookie = 0;
				MSVidCtlLib._IMSVidCtlEvents_SinkHelper EventSinkHelper = new MSVidCtlLib._IMSVidCtlEvents_SinkHelper();
				m_ConnectionPoint.Advise(EventSinkHelper,out dwCookie );
				EventSinkHelper.m_dwCookie = dwCookie;
				EventSinkHelper.m_KeyDownDelegate= _IMSVidCtlEventsDelegate;
				m_aEventSinkHelpers.Add(EventSinkHelper);
			}
		}
		public void remove_KeyDown(MSVidCtlLib._IMSVidCtlEvents_KeyDownEventHandler _IMSVidCtlEventsDelegate )
		{
			lock(this)
			{
				if (m_aEventSinkHelpers == null)
					return;
				int iMax = m_aEventSinkHelpers.Count;
				for( int iCur = 0; iCur < iMax ; iCur++)
				{
					MSVidCtlLib._IMSVidCtlEvents_SinkHelper EventSinkHelper = (MSVidCtlLib._IMSVidCtlEvents_SinkHelper) this.m_aEventSinkHelpers[iCur];
					if( EventSinkHelper.m_KeyDownDelegate != null && EventSinkHelper.m_KeyDownDelegate.Equals(_IMSVidCtlEventsDelegate) == true)
					{
						this.m_aEventSinkHelpers.RemoveAt(iCur);
						m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
						if ( iMax <= 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null ;
							m_aEventSinkHelpers = null ;
						}
						break;
					} // if
				}  // for
			}
		}
		public void add_KeyPress(MSVidCtlLib._IMSVidCtlEvents_KeyPressEventHandler _IMSVidCtlEventsDelegate )
		{
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();
				int dwCookie = 0;
				MSVidCtlLib._IMSVidCtlEvents_SinkHelper EventSinkHelper = new MSVidCtlLib._IMSVidCtlEvents_SinkHelper();
				m_ConnectionPoint.Advise(EventSinkHelper,out dwCookie );
				EventSinkHelper.m_dwCookie = dwCookie;
				EventSinkHelper.m_KeyPressDelegate= _IMSVidCtlEventsDelegate;
				m_aEventSinkHelpers.Add(EventSinkHelper);
			}
		}
		public void remove_KeyPress(MSVidCtlLib._IMSVidCtlEvents_KeyPressEventHandler _IMSVidCtlEventsDelegate )
		{
			lock(this)
			{
				if (m_aEventSinkHelpers == null)
					return;
				int iMax = m_aEventSinkHelpers.Count;
				for( int iCur = 0; iCur < iMax ; iCur++)
				{
					MSVidCtlLib._IMSVidCtlEvents_SinkHelper EventSinkHelper = (MSVidCtlLib._IMSVidCtlEvents_SinkHelper) this.m_aEventSinkHelpers[iCur];
					if( EventSinkHelper.m_KeyPressDelegate != null && EventSinkHelper.m_KeyPressDelegate.Equals(_IMSVidCtlEventsDelegate) == true)
					{
						this.m_aEventSinkHelpers.RemoveAt(iCur);
						m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
						if ( iMax <= 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null ;
							m_aEventSinkHelpers = null ;
						}
						break;
					} // if
				}  // for
			}
		}
		public void add_KeyUp(MSVidCtlLib._IMSVidCtlEvents_KeyUpEventHandler _IMSVidCtlEventsDelegate )
		{
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();
				int dwCookie = 0;
				MSVidCtlLib._IMSVidCtlEvents_SinkHelper EventSinkHelper = new MSVidCtlLib._IMSVidCtlEvents_SinkHelper();
				m_ConnectionPoint.Advise(EventSinkHelper,out dwCookie );
				EventSinkHelper.m_dwCookie = dwCookie;
				EventSinkHelper.m_KeyUpDelegate= _IMSVidCtlEventsDelegate;
				m_aEventSinkHelpers.Add(EventSinkHelper);
			}
		}
		public void remove_KeyUp(MSVidCtlLib._IMSVidCtlEvents_KeyUpEventHandler _IMSVidCtlEventsDelegate )
		{
			lock(this)
			{
				if (m_aEventSinkHelpers == null)
					return;
				int iMax = m_aEventSinkHelpers.Count;
				for( int iCur = 0; iCur < iMax ; iCur++)
				{
					MSVidCtlLib._IMSVidCtlEvents_SinkHelper EventSinkHelper = (MSVidCtlLib._IMSVidCtlEvents_SinkHelper) this.m_aEventSinkHelpers[iCur];
					if( EventSinkHelper.m_KeyUpDelegate != null && EventSinkHelper.m_KeyUpDelegate.Equals(_IMSVidCtlEventsDelegate) == true)
					{
						this.m_aEventSinkHelpers.RemoveAt(iCur);
						m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
						if ( iMax <= 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null ;
							m_aEventSinkHelpers = null ;
						}
						break;
					} // if
				}  // for
			}
		}
		public void add_MouseDown(MSVidCtlLib._IMSVidCtlEvents_MouseDownEventHandler _IMSVidCtlEventsDelegate )
		{
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();
				int dwCookie = 0;
				MSVidCtlLib._IMSVidCtlEvents_SinkHelper EventSinkHelper = new MSVidCtlLib._IMSVidCtlEvents_SinkHelper();
				m_ConnectionPoint.Advise(EventSinkHelper,out dwCookie );
				EventSinkHelper.m_dwCookie = dwCookie;
				EventSinkHelper.m_MouseDownDelegate= _IMSVidCtlEventsDelegate;
				m_aEventSinkHelpers.Add(EventSinkHelper);
			}
		}
		public void remove_MouseDown(MSVidCtlLib._IMSVidCtlEvents_MouseDownEventHandler _IMSVidCtlEventsDelegate )
		{
			lock(this)
			{
				if (m_aEventSinkHelpers == null)
					return;
				int iMax = m_aEventSinkHelpers.Count;
				for( int iCur = 0; iCur < iMax ; iCur++)
				{
					MSVidCtlLib._IMSVidCtlEvents_SinkHelper EventSinkHelper = (MSVidCtlLib._IMSVidCtlEvents_SinkHelper) this.m_aEventSinkHelpers[iCur];
					if( EventSinkHelper.m_MouseDownDelegate != null && EventSinkHelper.m_MouseDownDelegate.Equals(_IMSVidCtlEventsDelegate) == true)
					{
						this.m_aEventSinkHelpers.RemoveAt(iCur);
						m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
						if ( iMax <= 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null ;
							m_aEventSinkHelpers = null ;
						}
						break;
					} // if
				}  // for
			}
		}
		public void add_MouseMove(MSVidCtlLib._IMSVidCtlEvents_MouseMoveEventHandler _IMSVidCtlEventsDelegate )
		{
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();
				int dwCookie = 0;
				MSVidCtlLib._IMSVidCtlEvents_SinkHelper EventSinkHelper = new MSVidCtlLib._IMSVidCtlEvents_SinkHelper();
				m_ConnectionPoint.Advise(EventSinkHelper,out dwCookie );
				EventSinkHelper.m_dwCookie = dwCookie;
				EventSinkHelper.m_MouseMoveDelegate= _IMSVidCtlEventsDelegate;
				m_aEventSinkHelpers.Add(EventSinkHelper);
			}
		}
		public void remove_MouseMove(MSVidCtlLib._IMSVidCtlEvents_MouseMoveEventHandler _IMSVidCtlEventsDelegate )
		{
			lock(this)
			{
				if (m_aEventSinkHelpers == null)
					return;
				int iMax = m_aEventSinkHelpers.Count;
				for( int iCur = 0; iCur < iMax ; iCur++)
				{
					MSVidCtlLib._IMSVidCtlEvents_SinkHelper EventSinkHelper = (MSVidCtlLib._IMSVidCtlEvents_SinkHelper) this.m_aEventSinkHelpers[iCur];
					if( EventSinkHelper.m_MouseMoveDelegate != null && EventSinkHelper.m_MouseMoveDelegate.Equals(_IMSVidCtlEventsDelegate) == true)
					{
						this.m_aEventSinkHelpers.RemoveAt(iCur);
						m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
						if ( iMax <= 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null ;
							m_aEventSinkHelpers = null ;
						}
						break;
					} // if
				}  // for
			}
		}
		public void add_MouseUp(MSVidCtlLib._IMSVidCtlEvents_MouseUpEventHandler _IMSVidCtlEventsDelegate )
		{
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();
				int dwCookie = 0;
				MSVidCtlLib._IMSVidCtlEvents_SinkHelper EventSinkHelper = new MSVidCtlLib._IMSVidCtlEvents_SinkHelper();
				m_ConnectionPoint.Advise(EventSinkHelper,out dwCookie );
				EventSinkHelper.m_dwCookie = dwCookie;
				EventSinkHelper.m_MouseUpDelegate= _IMSVidCtlEventsDelegate;
				m_aEventSinkHelpers.Add(EventSinkHelper);
			}
		}
		public void remove_MouseUp(MSVidCtlLib._IMSVidCtlEvents_MouseUpEventHandler _IMSVidCtlEventsDelegate )
		{
			lock(this)
			{
				if (m_aEventSinkHelpers == null)
					return;
				int iMax = m_aEventSinkHelpers.Count;
				for( int iCur = 0; iCur < iMax ; iCur++)
				{
					MSVidCtlLib._IMSVidCtlEvents_SinkHelper EventSinkHelper = (MSVidCtlLib._IMSVidCtlEvents_SinkHelper) this.m_aEventSinkHelpers[iCur];
					if( EventSinkHelper.m_MouseUpDelegate != null && EventSinkHelper.m_MouseUpDelegate.Equals(_IMSVidCtlEventsDelegate) == true)
					{
						this.m_aEventSinkHelpers.RemoveAt(iCur);
						m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
						if ( iMax <= 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null ;
							m_aEventSinkHelpers = null ;
						}
						break;
					} // if
				}  // for
			}
		}
		public void add_Error(MSVidCtlLib._IMSVidCtlEvents_ErrorEventHandler _IMSVidCtlEventsDelegate )
		{
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();
				int dwCookie = 0;
				MSVidCtlLib._IMSVidCtlEvents_SinkHelper EventSinkHelper = new MSVidCtlLib._IMSVidCtlEvents_SinkHelper();
				m_ConnectionPoint.Advise(EventSinkHelper,out dwCookie );
				EventSinkHelper.m_dwCookie = dwCookie;
				EventSinkHelper.m_ErrorDelegate= _IMSVidCtlEventsDelegate;
				m_aEventSinkHelpers.Add(EventSinkHelper);
			}
		}
		public void remove_Error(MSVidCtlLib._IMSVidCtlEvents_ErrorEventHandler _IMSVidCtlEventsDelegate )
		{
			lock(this)
			{
				if (m_aEventSinkHelpers == null)
					return;
				int iMax = m_aEventSinkHelpers.Count;
				for( int iCur = 0; iCur < iMax ; iCur++)
				{
					MSVidCtlLib._IMSVidCtlEvents_SinkHelper EventSinkHelper = (MSVidCtlLib._IMSVidCtlEvents_SinkHelper) this.m_aEventSinkHelpers[iCur];
					if( EventSinkHelper.m_ErrorDelegate != null && EventSinkHelper.m_ErrorDelegate.Equals(_IMSVidCtlEventsDelegate) == true)
					{
						this.m_aEventSinkHelpers.RemoveAt(iCur);
						m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
						if ( iMax <= 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null ;
							m_aEventSinkHelpers = null ;
						}
						break;
					} // if
				}  // for
			}
		}
		public void add_StateChange(MSVidCtlLib._IMSVidCtlEvents_StateChangeEventHandler _IMSVidCtlEventsDelegate )
		{
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();
				int dwCookie = 0;
				MSVidCtlLib._IMSVidCtlEvents_SinkHelper EventSinkHelper = new MSVidCtlLib._IMSVidCtlEvents_SinkHelper();
				m_ConnectionPoint.Advise(EventSinkHelper,out dwCookie );
				EventSinkHelper.m_dwCookie = dwCookie;
				EventSinkHelper.m_StateChangeDelegate= _IMSVidCtlEventsDelegate;
				m_aEventSinkHelpers.Add(EventSinkHelper);
			}
		}
		public void remove_StateChange(MSVidCtlLib._IMSVidCtlEvents_StateChangeEventHandler _IMSVidCtlEventsDelegate )
		{
			lock(this)
			{
				if (m_aEventSinkHelpers == null)
					return;
				int iMax = m_aEventSinkHelpers.Count;
				for( int iCur = 0; iCur < iMax ; iCur++)
				{
					MSVidCtlLib._IMSVidCtlEvents_SinkHelper EventSinkHelper = (MSVidCtlLib._IMSVidCtlEvents_SinkHelper) this.m_aEventSinkHelpers[iCur];
					if( EventSinkHelper.m_StateChangeDelegate != null && EventSinkHelper.m_StateChangeDelegate.Equals(_IMSVidCtlEventsDelegate) == true)
					{
						this.m_aEventSinkHelpers.RemoveAt(iCur);
						m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
						if ( iMax <= 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null ;
							m_aEventSinkHelpers = null ;
						}
						break;
					} // if
				}  // for
			}
		}
		event MSVidCtlLib._IMSVidCtlEvents_ClickEventHandler MSVidCtlLib._IMSVidCtlEvents_Event.Click
		{
			add { this.add_Click(value); }
			remove { this.remove_Click(value); }
		}
		event MSVidCtlLib._IMSVidCtlEvents_DblClickEventHandler MSVidCtlLib._IMSVidCtlEvents_Event.DblClick
		{
			add { this.add_DblClick(value); }
			remove { this.remove_DblClick(value); }
		}
		event MSVidCtlLib._IMSVidCtlEvents_KeyDownEventHandler MSVidCtlLib._IMSVidCtlEvents_Event.KeyDown
		{
			add { this.add_KeyDown(value); }
			remove { this.remove_KeyDown(value); }
		}
		event MSVidCtlLib._IMSVidCtlEvents_KeyPressEventHandler MSVidCtlLib._IMSVidCtlEvents_Event.KeyPress
		{
			add { this.add_KeyPress(value); }
			remove { this.remove_KeyPress(value); }
		}
		event MSVidCtlLib._IMSVidCtlEvents_KeyUpEventHandler MSVidCtlLib._IMSVidCtlEvents_Event.KeyUp
		{
			add { this.add_KeyUp(value); }
			remove { this.remove_KeyUp(value); }
		}
		event MSVidCtlLib._IMSVidCtlEvents_MouseDownEventHandler MSVidCtlLib._IMSVidCtlEvents_Event.MouseDown
		{
			add { this.add_MouseDown(value); }
			remove { this.remove_MouseDown(value); }
		}
		event MSVidCtlLib._IMSVidCtlEvents_MouseMoveEventHandler MSVidCtlLib._IMSVidCtlEvents_Event.MouseMove
		{
			add { this.add_MouseMove(value); }
			remove { this.remove_MouseMove(value); }
		}
		event MSVidCtlLib._IMSVidCtlEvents_MouseUpEventHandler MSVidCtlLib._IMSVidCtlEvents_Event.MouseUp
		{
			add { this.add_MouseUp(value); }
			remove { this.remove_MouseUp(value); }
		}
		event MSVidCtlLib._IMSVidCtlEvents_ErrorEventHandler MSVidCtlLib._IMSVidCtlEvents_Event.Error
		{
			add { this.add_Error(value); }
			remove { this.remove_Error(value); }
		}
		event MSVidCtlLib._IMSVidCtlEvents_StateChangeEventHandler MSVidCtlLib._IMSVidCtlEvents_Event.StateChange
		{
			add { this.add_StateChange(value); }
			remove { this.remove_StateChange(value); }
		}
		public _IMSVidCtlEvents_EventProvider(object container)
		{
			m_ConnectionPointContainer = (System.Runtime.InteropServices.UCOMIConnectionPointContainer) container;
		}
		public void Dispose()
		{
			Finalize();
			System.GC.SuppressFinalize(this);
		}
		// Dispose's cleanup: every sink unadvised and the connection point released.
		private void Finalize()
		{
			lock(this)
			{
				try
				{
					if (m_ConnectionPoint != null)
					{
						foreach (MSVidCtlLib._IMSVidCtlEvents_SinkHelper EventSinkHelper in m_aEventSinkHelpers)
							m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
						Marshal.ReleaseComObject(m_ConnectionPoint);
					}
				}
				catch (System.Exception)
				{
				}
			}
		}
		private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer = null;

		private System.Collections.ArrayList m_aEventSinkHelpers = null ;

		private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint = null ;
	} // Class _IMSVidCtlEvents_EventProvider

	public partial class MSVidCtlClass
	{
		public virtual extern event _IMSVidCtlEvents_ClickEventHandler Click;
		public virtual extern event _IMSVidCtlEvents_DblClickEventHandler DblClick;
		public virtual extern event _IMSVidCtlEvents_KeyDownEventHandler KeyDown;
		public virtual extern event _IMSVidCtlEvents_KeyPressEventHandler KeyPress;
		public virtual extern event _IMSVidCtlEvents_KeyUpEventHandler KeyUp;
		public virtual extern event _IMSVidCtlEvents_MouseDownEventHandler MouseDown;
		public virtual extern event _IMSVidCtlEvents_MouseMoveEventHandler MouseMove;
		public virtual extern event _IMSVidCtlEvents_MouseUpEventHandler MouseUp;
		public virtual extern event _IMSVidCtlEvents_ErrorEventHandler Error;
		public virtual extern event _IMSVidCtlEvents_StateChangeEventHandler StateChange;
	}

	[ComEventInterface(typeof(IMSVidTunerEvent), typeof(IMSVidTunerEvent_EventProvider))]
	[ComVisible(false)]
	public interface IMSVidTunerEvent_Event
	{
		event IMSVidTunerEvent_TuneChangedEventHandler_2 TuneChanged;
	}

	sealed partial class IMSVidTunerEvent_EventProvider
	{
		event MSVidCtlLib.IMSVidTunerEvent_TuneChangedEventHandler_2 MSVidCtlLib.IMSVidTunerEvent_Event.TuneChanged
		{
			add { this.add_TuneChanged(value); }
			remove { this.remove_TuneChanged(value); }
		}
		// Dispose's cleanup: every sink unadvised and the connection point released.
		private void Finalize()
		{
			lock(this)
			{
				try
				{
					if (m_ConnectionPoint != null)
					{
						foreach (MSVidCtlLib.IMSVidTunerEvent_SinkHelper EventSinkHelper in m_aEventSinkHelpers)
							m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
						Marshal.ReleaseComObject(m_ConnectionPoint);
					}
				}
				catch (System.Exception)
				{
				}
			}
		}
	} // Class IMSVidTunerEvent_EventProvider

	public partial class MSVidBDATunerDeviceClass
	{
		public virtual extern event IMSVidTunerEvent_TuneChangedEventHandler_2 TuneChanged;
	}

	[ComVisible(false)]
	public delegate void IMSVidWebDVDEvent_ChangeVideoPresModeEventHandler([In] bool bEnabled);

	[ComVisible(false)]
	public delegate void IMSVidWebDVDEvent_ChangeKaraokePresModeEventHandler([In] bool bEnabled);

	[ComVisible(false)]
	public delegate void IMSVidWebDVDEvent_PlayPrevChapterEventHandler([In] bool bEnabled);

	[ComVisible(false)]
	public delegate void IMSVidWebDVDEvent_PlayTitleEventHandler([In] bool bEnabled);

	[ComVisible(false)]
	public delegate void IMSVidWebDVDEvent_ReturnFromSubmenuEventHandler([In] bool bEnabled);

	[ComVisible(false)]
	public delegate void IMSVidWebDVDEvent_StopEventHandler([In] bool bEnabled);

	[ComVisible(false)]
	public delegate void IMSVidWebDVDEvent_PlayNextChapterEventHandler([In] bool bEnabled);

	[ComVisible(false)]
	public delegate void IMSVidWebDVDEvent_ReplayChapterEventHandler([In] bool bEnabled);

	[ComVisible(false)]
	public delegate void IMSVidWebDVDEvent_PlayChapterEventHandler([In] bool bEnabled);

	[ComVisible(false)]
	public delegate void IMSVidWebDVDEvent_PlayChapterInTitleEventHandler([In] bool bEnabled);

	[ComVisible(false)]
	public delegate void IMSVidWebDVDEvent_PlayAtTimeEventHandler([In] bool bEnabled);

	[ComVisible(false)]
	public delegate void IMSVidWebDVDEvent_PlayAtTimeInTitleEventHandler([In] bool bEnabled);

	[ComVisible(false)]
	public delegate void IMSVidWebDVDEvent_PauseOnEventHandler([In] bool bEnabled);

	[ComVisible(false)]
	public delegate void IMSVidWebDVDEvent_StillOffEventHandler([In] bool bEnabled);

	[ComVisible(false)]
	public delegate void IMSVidWebDVDEvent_SelectOrActivateButtonEventHandler([In] bool bEnabled);

	[ComVisible(false)]
	public delegate void IMSVidWebDVDEvent_ResumeEventHandler([In] bool bEnabled);

	[ComVisible(false)]
	public delegate void IMSVidWebDVDEvent_ShowMenuEventHandler([In, ComAliasName("MSVidCtlLib.DVDMenuIDConstants")] DVDMenuIDConstants lParam, [In] bool bEnabled);

	[ComVisible(false)]
	public delegate void IMSVidWebDVDEvent_PlayBackwardsEventHandler([In] bool bEnabled);

	[ComVisible(false)]
	public delegate void IMSVidWebDVDEvent_PlayForwardsEventHandler([In] bool bEnabled);

	[ComVisible(false)]
	public delegate void IMSVidWebDVDEvent_DVDNotifyEventHandler([In] int lEventCode, [In, MarshalAs(UnmanagedType.Struct)] object lParam1, [In, MarshalAs(UnmanagedType.Struct)] object lParam2);

	[ComEventInterface(typeof(IMSVidWebDVDEvent), typeof(IMSVidWebDVDEvent_EventProvider))]
	[ComVisible(false)]
	public interface IMSVidWebDVDEvent_Event
	{
		event IMSVidWebDVDEvent_ChangeVideoPresModeEventHandler ChangeVideoPresMode;
		event IMSVidWebDVDEvent_ChangeKaraokePresModeEventHandler ChangeKaraokePresMode;
		event IMSVidWebDVDEvent_PlayPrevChapterEventHandler IMSVidWebDVDEvent_Event_PlayPrevChapter;
		event IMSVidWebDVDEvent_PlayTitleEventHandler IMSVidWebDVDEvent_Event_PlayTitle;
		event IMSVidWebDVDEvent_ReturnFromSubmenuEventHandler IMSVidWebDVDEvent_Event_ReturnFromSubmenu;
		event IMSVidWebDVDEvent_StopEventHandler IMSVidWebDVDEvent_Event_Stop;
		event IMSVidWebDVDEvent_PlayNextChapterEventHandler IMSVidWebDVDEvent_Event_PlayNextChapter;
		event IMSVidWebDVDEvent_ReplayChapterEventHandler IMSVidWebDVDEvent_Event_ReplayChapter;
		event IMSVidWebDVDEvent_PlayChapterEventHandler IMSVidWebDVDEvent_Event_PlayChapter;
		event IMSVidWebDVDEvent_PlayChapterInTitleEventHandler IMSVidWebDVDEvent_Event_PlayChapterInTitle;
		event IMSVidWebDVDEvent_PlayAtTimeEventHandler IMSVidWebDVDEvent_Event_PlayAtTime;
		event IMSVidWebDVDEvent_PlayAtTimeInTitleEventHandler IMSVidWebDVDEvent_Event_PlayAtTimeInTitle;
		event IMSVidWebDVDEvent_ChangeCurrentAngleEventHandler ChangeCurrentAngle;
		event IMSVidWebDVDEvent_ChangeCurrentSubpictureStreamEventHandler ChangeCurrentSubpictureStream;
		event IMSVidWebDVDEvent_ChangeCurrentAudioStreamEventHandler ChangeCurrentAudioStream;
		event IMSVidWebDVDEvent_PauseOnEventHandler PauseOn;
		event IMSVidWebDVDEvent_StillOffEventHandler IMSVidWebDVDEvent_Event_StillOff;
		event IMSVidWebDVDEvent_SelectOrActivateButtonEventHandler SelectOrActivateButton;
		event IMSVidWebDVDEvent_ResumeEventHandler IMSVidWebDVDEvent_Event_Resume;
		event IMSVidWebDVDEvent_ShowMenuEventHandler IMSVidWebDVDEvent_Event_ShowMenu;
		event IMSVidWebDVDEvent_PlayBackwardsEventHandler PlayBackwards;
		event IMSVidWebDVDEvent_PlayForwardsEventHandler PlayForwards;
		event IMSVidWebDVDEvent_DVDNotifyEventHandler DVDNotify;
		event IMSVidPlaybackEvent_EndOfMediaEventHandler_2 EndOfMedia;
	}

	sealed class IMSVidWebDVDEvent_EventProvider:  MSVidCtlLib.IMSVidWebDVDEvent_Event , System.IDisposable
	{
		void Init()
		{
			System.Runtime.InteropServices.UCOMIConnectionPoint ifc = null ;
			System.Guid g = new System.Guid(unchecked((int)0xb4f7a674), unchecked((short)0x9b83), unchecked((short)0x49CB), unchecked((byte)0xa3), unchecked((byte)0x57), unchecked((byte)0xc6), unchecked((byte)0x3b), unchecked((byte)0x87), unchecked((byte)0x1b), unchecked((byte)0xe9), unchecked((byte)0x58));
			m_ConnectionPointContainer.FindConnectionPoint(ref g,out ifc );
			m_ConnectionPoint = ifc;
			m_aEventSinkHelpers = new System.Collections.ArrayList();
		}

		public void add_ChangeVideoPresMode(MSVidCtlLib.IMSVidWebDVDEvent_ChangeVideoPresModeEventHandler IMSVidWebDVDEventDelegate )
		{
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();
				int dwCookie = 0;
				MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper EventSinkHelper = new MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper();
				m_ConnectionPoint.Advise(EventSinkHelper,out dwCookie );
				EventSinkHelper.m_dwCookie = dwCookie;
				EventSinkHelper.m_ChangeVideoPresModeDelegate= IMSVidWebDVDEventDelegate;
				m_aEventSinkHelpers.Add(EventSinkHelper);
			}
		}
		public void remove_ChangeVideoPresMode(MSVidCtlLib.IMSVidWebDVDEvent_ChangeVideoPresModeEventHandler IMSVidWebDVDEventDelegate )
		{
			lock(this)
			{
				if (m_aEventSinkHelpers == null)
					return;
				int iMax = m_aEventSinkHelpers.Count;
				for( int iCur = 0; iCur < iMax ; iCur++)
				{
					MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper EventSinkHelper = (MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper) this.m_aEventSinkHelpers[iCur];
					if( EventSinkHelper.m_ChangeVideoPresModeDelegate != null && EventSinkHelper.m_ChangeVideoPresModeDelegate.Equals(IMSVidWebDVDEventDelegate) == true)
					{
						this.m_aEventSinkHelpers.RemoveAt(iCur);
						m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
						if ( iMax <= 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null ;
							m_aEventSinkHelpers = null ;
						}
						break;
					} // if
				}  // for
			}
		}
		public void add_ChangeKaraokePresMode(MSVidCtlLib.IMSVidWebDVDEvent_ChangeKaraokePresModeEventHandler IMSVidWebDVDEventDelegate )
		{
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();
				int dwCookie = 0;
				MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper EventSinkHelper = new MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper();
				m_ConnectionPoint.Advise(EventSinkHelper,out dwCookie );
				EventSinkHelper.m_dwCookie = dwCookie;
				EventSinkHelper.m_ChangeKaraokePresModeDelegate= IMSVidWebDVDEventDelegate;
				m_aEventSinkHelpers.Add(EventSinkHelper);
			}
		}
		public void remove_ChangeKaraokePresMode(MSVidCtlLib.IMSVidWebDVDEvent_ChangeKaraokePresModeEventHandler IMSVidWebDVDEventDelegate )
		{
			lock(this)
			{
				if (m_aEventSinkHelpers == null)
					return;
				int iMax = m_aEventSinkHelpers.Count;
				for( int iCur = 0; iCur < iMax ; iCur++)
				{
					MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper EventSinkHelper = (MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper) this.m_aEventSinkHelpers[iCur];
					if( EventSinkHelper.m_ChangeKaraokePresModeDelegate != null && EventSinkHelper.m_ChangeKaraokePresModeDelegate.Equals(IMSVidWebDVDEventDelegate) == true)
					{
						this.m_aEventSinkHelpers.RemoveAt(iCur);
						m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
						if ( iMax <= 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null ;
							m_aEventSinkHelpers = null ;
						}
						break;
					} // if
				}  // for
			}
		}
		public void add_PlayPrevChapter(MSVidCtlLib.IMSVidWebDVDEvent_PlayPrevChapterEventHandler IMSVidWebDVDEventDelegate )
		{
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();
				int dwCookie = 0;
				MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper EventSinkHelper = new MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper();
				m_ConnectionPoint.Advise(EventSinkHelper,out dwCookie );
				EventSinkHelper.m_dwCookie = dwCookie;
				EventSinkHelper.m_PlayPrevChapterDelegate= IMSVidWebDVDEventDelegate;
				m_aEventSinkHelpers.Add(EventSinkHelper);
			}
		}
		public void remove_PlayPrevChapter(MSVidCtlLib.IMSVidWebDVDEvent_PlayPrevChapterEventHandler IMSVidWebDVDEventDelegate )
		{
			lock(this)
			{
				if (m_aEventSinkHelpers == null)
					return;
				int iMax = m_aEventSinkHelpers.Count;
				for( int iCur = 0; iCur < iMax ; iCur++)
				{
					MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper EventSinkHelper = (MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper) this.m_aEventSinkHelpers[iCur];
					if( EventSinkHelper.m_PlayPrevChapterDelegate != null && EventSinkHelper.m_PlayPrevChapterDelegate.Equals(IMSVidWebDVDEventDelegate) == true)
					{
						this.m_aEventSinkHelpers.RemoveAt(iCur);
						m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
						if ( iMax <= 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null ;
							m_aEventSinkHelpers = null ;
						}
						break;
					} // if
				}  // for
			}
		}
		public void add_PlayTitle(MSVidCtlLib.IMSVidWebDVDEvent_PlayTitleEventHandler IMSVidWebDVDEventDelegate )
		{
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();
				int dwCookie = 0;
				MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper EventSinkHelper = new MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper();
				m_ConnectionPoint.Advise(EventSinkHelper,out dwCookie );
				EventSinkHelper.m_dwCookie = dwCookie;
				EventSinkHelper.m_PlayTitleDelegate= IMSVidWebDVDEventDelegate;
				m_aEventSinkHelpers.Add(EventSinkHelper);
			}
		}
		public void remove_PlayTitle(MSVidCtlLib.IMSVidWebDVDEvent_PlayTitleEventHandler IMSVidWebDVDEventDelegate )
		{
			lock(this)
			{
				if (m_aEventSinkHelpers == null)
					return;
				int iMax = m_aEventSinkHelpers.Count;
				for( int iCur = 0; iCur < iMax ; iCur++)
				{
					MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper EventSinkHelper = (MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper) this.m_aEventSinkHelpers[iCur];
					if( EventSinkHelper.m_PlayTitleDelegate != null && EventSinkHelper.m_PlayTitleDelegate.Equals(IMSVidWebDVDEventDelegate) == true)
					{
						this.m_aEventSinkHelpers.RemoveAt(iCur);
						m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
						if ( iMax <= 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null ;
							m_aEventSinkHelpers = null ;
						}
						break;
					} // if
				}  // for
			}
		}
		public void add_ReturnFromSubmenu(MSVidCtlLib.IMSVidWebDVDEvent_ReturnFromSubmenuEventHandler IMSVidWebDVDEventDelegate )
		{
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();
				int dwCookie = 0;
				MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper EventSinkHelper = new MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper();
				m_ConnectionPoint.Advise(EventSinkHelper,out dwCookie );
				EventSinkHelper.m_dwCookie = dwCookie;
				EventSinkHelper.m_ReturnFromSubmenuDelegate= IMSVidWebDVDEventDelegate;
				m_aEventSinkHelpers.Add(EventSinkHelper);
			}
		}
		public void remove_ReturnFromSubmenu(MSVidCtlLib.IMSVidWebDVDEvent_ReturnFromSubmenuEventHandler IMSVidWebDVDEventDelegate )
		{
			lock(this)
			{
				if (m_aEventSinkHelpers == null)
					return;
				int iMax = m_aEventSinkHelpers.Count;
				for( int iCur = 0; iCur < iMax ; iCur++)
				{
					MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper EventSinkHelper = (MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper) this.m_aEventSinkHelpers[iCur];
					if( EventSinkHelper.m_ReturnFromSubmenuDelegate != null && EventSinkHelper.m_ReturnFromSubmenuDelegate.Equals(IMSVidWebDVDEventDelegate) == true)
					{
						this.m_aEventSinkHelpers.RemoveAt(iCur);
						m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
						if ( iMax <= 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null ;
							m_aEventSinkHelpers = null ;
						}
						break;
					} // if
				}  // for
			}
		}
		public void add_Stop(MSVidCtlLib.IMSVidWebDVDEvent_StopEventHandler IMSVidWebDVDEventDelegate )
		{
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();
				int dwCookie = 0;
				MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper EventSinkHelper = new MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper();
				m_ConnectionPoint.Advise(EventSinkHelper,out dwCookie );
				EventSinkHelper.m_dwCookie = dwCookie;
				EventSinkHelper.m_StopDelegate= IMSVidWebDVDEventDelegate;
				m_aEventSinkHelpers.Add(EventSinkHelper);
			}
		}
		public void remove_Stop(MSVidCtlLib.IMSVidWebDVDEvent_StopEventHandler IMSVidWebDVDEventDelegate )
		{
			lock(this)
			{
				if (m_aEventSinkHelpers == null)
					return;
				int iMax = m_aEventSinkHelpers.Count;
				for( int iCur = 0; iCur < iMax ; iCur++)
				{
					MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper EventSinkHelper = (MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper) this.m_aEventSinkHelpers[iCur];
					if( EventSinkHelper.m_StopDelegate != null && EventSinkHelper.m_StopDelegate.Equals(IMSVidWebDVDEventDelegate) == true)
					{
						this.m_aEventSinkHelpers.RemoveAt(iCur);
						m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
						if ( iMax <= 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null ;
							m_aEventSinkHelpers = null ;
						}
						break;
					} // if
				}  // for
			}
		}
		public void add_PlayNextChapter(MSVidCtlLib.IMSVidWebDVDEvent_PlayNextChapterEventHandler IMSVidWebDVDEventDelegate )
		{
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();
				int dwCookie = 0;
				MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper EventSinkHelper = new MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper();
				m_ConnectionPoint.Advise(EventSinkHelper,out dwCookie );
				EventSinkHelper.m_dwCookie = dwCookie;
				EventSinkHelper.m_PlayNextChapterDelegate= IMSVidWebDVDEventDelegate;
				m_aEventSinkHelpers.Add(EventSinkHelper);
			}
		}
		public void remove_PlayNextChapter(MSVidCtlLib.IMSVidWebDVDEvent_PlayNextChapterEventHandler IMSVidWebDVDEventDelegate )
		{
			lock(this)
			{
				if (m_aEventSinkHelpers == null)
					return;
				int iMax = m_aEventSinkHelpers.Count;
				for( int iCur = 0; iCur < iMax ; iCur++)
				{
					MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper EventSinkHelper = (MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper) this.m_aEventSinkHelpers[iCur];
					if( EventSinkHelper.m_PlayNextChapterDelegate != null && EventSinkHelper.m_PlayNextChapterDelegate.Equals(IMSVidWebDVDEventDelegate) == true)
					{
						this.m_aEventSinkHelpers.RemoveAt(iCur);
						m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
						if ( iMax <= 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null ;
							m_aEventSinkHelpers = null ;
						}
						break;
					} // if
				}  // for
			}
		}
		public void add_ReplayChapter(MSVidCtlLib.IMSVidWebDVDEvent_ReplayChapterEventHandler IMSVidWebDVDEventDelegate )
		{
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();
				int dwCookie = 0;
				MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper EventSinkHelper = new MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper();
				m_ConnectionPoint.Advise(EventSinkHelper,out dwCookie );
				EventSinkHelper.m_dwCookie = dwCookie;
				EventSinkHelper.m_ReplayChapterDelegate= IMSVidWebDVDEventDelegate;
				m_aEventSinkHelpers.Add(EventSinkHelper);
			}
		}
		public void remove_ReplayChapter(MSVidCtlLib.IMSVidWebDVDEvent_ReplayChapterEventHandler IMSVidWebDVDEventDelegate )
		{
			lock(this)
			{
				if (m_aEventSinkHelpers == null)
					return;
				int iMax = m_aEventSinkHelpers.Count;
				for( int iCur = 0; iCur < iMax ; iCur++)
				{
					MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper EventSinkHelper = (MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper) this.m_aEventSinkHelpers[iCur];
					if( EventSinkHelper.m_ReplayChapterDelegate != null && EventSinkHelper.m_ReplayChapterDelegate.Equals(IMSVidWebDVDEventDelegate) == true)
					{
						this.m_aEventSinkHelpers.RemoveAt(iCur);
						m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
						if ( iMax <= 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null ;
							m_aEventSinkHelpers = null ;
						}
						break;
					} // if
				}  // for
			}
		}
		public void add_PlayChapter(MSVidCtlLib.IMSVidWebDVDEvent_PlayChapterEventHandler IMSVidWebDVDEventDelegate )
		{
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();
				int dwCookie = 0;
				MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper EventSinkHelper = new MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper();
				m_ConnectionPoint.Advise(EventSinkHelper,out dwCookie );
				EventSinkHelper.m_dwCookie = dwCookie;
				EventSinkHelper.m_PlayChapterDelegate= IMSVidWebDVDEventDelegate;
				m_aEventSinkHelpers.Add(EventSinkHelper);
			}
		}
		public void remove_PlayChapter(MSVidCtlLib.IMSVidWebDVDEvent_PlayChapterEventHandler IMSVidWebDVDEventDelegate )
		{
			lock(this)
			{
				if (m_aEventSinkHelpers == null)
					return;
				int iMax = m_aEventSinkHelpers.Count;
				for( int iCur = 0; iCur < iMax ; iCur++)
				{
					MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper EventSinkHelper = (MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper) this.m_aEventSinkHelpers[iCur];
					if( EventSinkHelper.m_PlayChapterDelegate != null && EventSinkHelper.m_PlayChapterDelegate.Equals(IMSVidWebDVDEventDelegate) == true)
					{
						this.m_aEventSinkHelpers.RemoveAt(iCur);
						m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
						if ( iMax <= 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null ;
							m_aEventSinkHelpers = null ;
						}
						break;
					} // if
				}  // for
			}
		}
		public void add_PlayChapterInTitle(MSVidCtlLib.IMSVidWebDVDEvent_PlayChapterInTitleEventHandler IMSVidWebDVDEventDelegate )
		{
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();
				int dwCookie = 0;
				MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper EventSinkHelper = new MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper();
				m_ConnectionPoint.Advise(EventSinkHelper,out dwCookie );
				EventSinkHelper.m_dwCookie = dwCookie;
				EventSinkHelper.m_PlayChapterInTitleDelegate= IMSVidWebDVDEventDelegate;
				m_aEventSinkHelpers.Add(EventSinkHelper);
			}
		}
		public void remove_PlayChapterInTitle(MSVidCtlLib.IMSVidWebDVDEvent_PlayChapterInTitleEventHandler IMSVidWebDVDEventDelegate )
		{
			lock(this)
			{
				if (m_aEventSinkHelpers == null)
					return;
				int iMax = m_aEventSinkHelpers.Count;
				for( int iCur = 0; iCur < iMax ; iCur++)
				{
					MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper EventSinkHelper = (MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper) this.m_aEventSinkHelpers[iCur];
					if( EventSinkHelper.m_PlayChapterInTitleDelegate != null && EventSinkHelper.m_PlayChapterInTitleDelegate.Equals(IMSVidWebDVDEventDelegate) == true)
					{
						this.m_aEventSinkHelpers.RemoveAt(iCur);
						m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
						if ( iMax <= 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null ;
							m_aEventSinkHelpers = null ;
						}
						break;
					} // if
				}  // for
			}
		}
		public void add_PlayAtTime(MSVidCtlLib.IMSVidWebDVDEvent_PlayAtTimeEventHandler IMSVidWebDVDEventDelegate )
		{
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();
				int dwCookie = 0;
				MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper EventSinkHelper = new MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper();
				m_ConnectionPoint.Advise(EventSinkHelper,out dwCookie );
				EventSinkHelper.m_dwCookie = dwCookie;
				EventSinkHelper.m_PlayAtTimeDelegate= IMSVidWebDVDEventDelegate;
				m_aEventSinkHelpers.Add(EventSinkHelper);
			}
		}
		public void remove_PlayAtTime(MSVidCtlLib.IMSVidWebDVDEvent_PlayAtTimeEventHandler IMSVidWebDVDEventDelegate )
		{
			lock(this)
			{
				if (m_aEventSinkHelpers == null)
					return;
				int iMax = m_aEventSinkHelpers.Count;
				for( int iCur = 0; iCur < iMax ; iCur++)
				{
					MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper EventSinkHelper = (MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper) this.m_aEventSinkHelpers[iCur];
					if( EventSinkHelper.m_PlayAtTimeDelegate != null && EventSinkHelper.m_PlayAtTimeDelegate.Equals(IMSVidWebDVDEventDelegate) == true)
					{
						this.m_aEventSinkHelpers.RemoveAt(iCur);
						m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
						if ( iMax <= 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null ;
							m_aEventSinkHelpers = null ;
						}
						break;
					} // if
				}  // for
			}
		}
		public void add_PlayAtTimeInTitle(MSVidCtlLib.IMSVidWebDVDEvent_PlayAtTimeInTitleEventHandler IMSVidWebDVDEventDelegate )
		{
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();
				int dwCookie = 0;
				MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper EventSinkHelper = new MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper();
				m_ConnectionPoint.Advise(EventSinkHelper,out dwCookie );
				EventSinkHelper.m_dwCookie = dwCookie;
				EventSinkHelper.m_PlayAtTimeInTitleDelegate= IMSVidWebDVDEventDelegate;
				m_aEventSinkHelpers.Add(EventSinkHelper);
			}
		}
		public void remove_PlayAtTimeInTitle(MSVidCtlLib.IMSVidWebDVDEvent_PlayAtTimeInTitleEventHandler IMSVidWebDVDEventDelegate )
		{
			lock(this)
			{
				if (m_aEventSinkHelpers == null)
					return;
				int iMax = m_aEventSinkHelpers.Count;
				for( int iCur = 0; iCur < iMax ; iCur++)
				{
					MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper EventSinkHelper = (MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper) this.m_aEventSinkHelpers[iCur];
					if( EventSinkHelper.m_PlayAtTimeInTitleDelegate != null && EventSinkHelper.m_PlayAtTimeInTitleDelegate.Equals(IMSVidWebDVDEventDelegate) == true)
					{
						this.m_aEventSinkHelpers.RemoveAt(iCur);
						m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
						if ( iMax <= 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null ;
							m_aEventSinkHelpers = null ;
						}
						break;
					} // if
				}  // for
			}
		}
		public void add_ChangeCurrentAngle(MSVidCtlLib.IMSVidWebDVDEvent_ChangeCurrentAngleEventHandler IMSVidWebDVDEventDelegate )
		{
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();
				int dwCookie = 0;
				MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper EventSinkHelper = new MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper();
				m_ConnectionPoint.Advise(EventSinkHelper,out dwCookie );
				EventSinkHelper.m_dwCookie = dwCookie;
				EventSinkHelper.m_ChangeCurrentAngleDelegate= IMSVidWebDVDEventDelegate;
				m_aEventSinkHelpers.Add(EventSinkHelper);
			}
		}
		public void remove_ChangeCurrentAngle(MSVidCtlLib.IMSVidWebDVDEvent_ChangeCurrentAngleEventHandler IMSVidWebDVDEventDelegate )
		{
			lock(this)
			{
				if (m_aEventSinkHelpers == null)
					return;
				int iMax = m_aEventSinkHelpers.Count;
				for( int iCur = 0; iCur < iMax ; iCur++)
				{
					MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper EventSinkHelper = (MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper) this.m_aEventSinkHelpers[iCur];
					if( EventSinkHelper.m_ChangeCurrentAngleDelegate != null && EventSinkHelper.m_ChangeCurrentAngleDelegate.Equals(IMSVidWebDVDEventDelegate) == true)
					{
						this.m_aEventSinkHelpers.RemoveAt(iCur);
						m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
						if ( iMax <= 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null ;
							m_aEventSinkHelpers = null ;
						}
						break;
					} // if
				}  // for
			}
		}
		public void add_ChangeCurrentSubpictureStream(MSVidCtlLib.IMSVidWebDVDEvent_ChangeCurrentSubpictureStreamEventHandler IMSVidWebDVDEventDelegate )
		{
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();
				int dwCookie = 0;
				MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper EventSinkHelper = new MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper();
				m_ConnectionPoint.Advise(EventSinkHelper,out dwCookie );
				EventSinkHelper.m_dwCookie = dwCookie;
				EventSinkHelper.m_ChangeCurrentSubpictureStreamDelegate= IMSVidWebDVDEventDelegate;
				m_aEventSinkHelpers.Add(EventSinkHelper);
			}
		}
		public void remove_ChangeCurrentSubpictureStream(MSVidCtlLib.IMSVidWebDVDEvent_ChangeCurrentSubpictureStreamEventHandler IMSVidWebDVDEventDelegate )
		{
			lock(this)
			{
				if (m_aEventSinkHelpers == null)
					return;
				int iMax = m_aEventSinkHelpers.Count;
				for( int iCur = 0; iCur < iMax ; iCur++)
				{
					MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper EventSinkHelper = (MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper) this.m_aEventSinkHelpers[iCur];
					if( EventSinkHelper.m_ChangeCurrentSubpictureStreamDelegate != null && EventSinkHelper.m_ChangeCurrentSubpictureStreamDelegate.Equals(IMSVidWebDVDEventDelegate) == true)
					{
						this.m_aEventSinkHelpers.RemoveAt(iCur);
						m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
						if ( iMax <= 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null ;
							m_aEventSinkHelpers = null ;
						}
						break;
					} // if
				}  // for
			}
		}
		public void add_ChangeCurrentAudioStream(MSVidCtlLib.IMSVidWebDVDEvent_ChangeCurrentAudioStreamEventHandler IMSVidWebDVDEventDelegate )
		{
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();
				int dwCookie = 0;
				MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper EventSinkHelper = new MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper();
				m_ConnectionPoint.Advise(EventSinkHelper,out dwCookie );
				EventSinkHelper.m_dwCookie = dwCookie;
				EventSinkHelper.m_ChangeCurrentAudioStreamDelegate= IMSVidWebDVDEventDelegate;
				m_aEventSinkHelpers.Add(EventSinkHelper);
			}
		}
		public void remove_ChangeCurrentAudioStream(MSVidCtlLib.IMSVidWebDVDEvent_ChangeCurrentAudioStreamEventHandler IMSVidWebDVDEventDelegate )
		{
			lock(this)
			{
				if (m_aEventSinkHelpers == null)
					return;
				int iMax = m_aEventSinkHelpers.Count;
				for( int iCur = 0; iCur < iMax ; iCur++)
				{
					MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper EventSinkHelper = (MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper) this.m_aEventSinkHelpers[iCur];
					if( EventSinkHelper.m_ChangeCurrentAudioStreamDelegate != null && EventSinkHelper.m_ChangeCurrentAudioStreamDelegate.Equals(IMSVidWebDVDEventDelegate) == true)
					{
						this.m_aEventSinkHelpers.RemoveAt(iCur);
						m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
						if ( iMax <= 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null ;
							m_aEventSinkHelpers = null ;
						}
						break;
					} // if
				}  // for
			}
		}
		public void add_PauseOn(MSVidCtlLib.IMSVidWebDVDEvent_PauseOnEventHandler IMSVidWebDVDEventDelegate )
		{
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();
				int dwCookie = 0;
				MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper EventSinkHelper = new MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper();
				m_ConnectionPoint.Advise(EventSinkHelper,out dwCookie );
				EventSinkHelper.m_dwCookie = dwCookie;
				EventSinkHelper.m_PauseOnDelegate= IMSVidWebDVDEventDelegate;
				m_aEventSinkHelpers.Add(EventSinkHelper);
			}
		}
		public void remove_PauseOn(MSVidCtlLib.IMSVidWebDVDEvent_PauseOnEventHandler IMSVidWebDVDEventDelegate )
		{
			lock(this)
			{
				if (m_aEventSinkHelpers == null)
					return;
				int iMax = m_aEventSinkHelpers.Count;
				for( int iCur = 0; iCur < iMax ; iCur++)
				{
					MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper EventSinkHelper = (MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper) this.m_aEventSinkHelpers[iCur];
					if( EventSinkHelper.m_PauseOnDelegate != null && EventSinkHelper.m_PauseOnDelegate.Equals(IMSVidWebDVDEventDelegate) == true)
					{
						this.m_aEventSinkHelpers.RemoveAt(iCur);
						m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
						if ( iMax <= 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null ;
							m_aEventSinkHelpers = null ;
						}
						break;
					} // if
				}  // for
			}
		}
		public void add_StillOff(MSVidCtlLib.IMSVidWebDVDEvent_StillOffEventHandler IMSVidWebDVDEventDelegate )
		{
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();
				int dwCookie = 0;
				MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper EventSinkHelper = new MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper();
				m_ConnectionPoint.Advise(EventSinkHelper,out dwCookie );
				EventSinkHelper.m_dwCookie = dwCookie;
				EventSinkHelper.m_StillOffDelegate= IMSVidWebDVDEventDelegate;
				m_aEventSinkHelpers.Add(EventSinkHelper);
			}
		}
		public void remove_StillOff(MSVidCtlLib.IMSVidWebDVDEvent_StillOffEventHandler IMSVidWebDVDEventDelegate )
		{
			lock(this)
			{
				if (m_aEventSinkHelpers == null)
					return;
				int iMax = m_aEventSinkHelpers.Count;
				for( int iCur = 0; iCur < iMax ; iCur++)
				{
					MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper EventSinkHelper = (MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper) this.m_aEventSinkHelpers[iCur];
					if( EventSinkHelper.m_StillOffDelegate != null && EventSinkHelper.m_StillOffDelegate.Equals(IMSVidWebDVDEventDelegate) == true)
					{
						this.m_aEventSinkHelpers.RemoveAt(iCur);
						m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
						if ( iMax <= 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null ;
							m_aEventSinkHelpers = null ;
						}
						break;
					} // if
				}  // for
			}
		}
		public void add_SelectOrActivateButton(MSVidCtlLib.IMSVidWebDVDEvent_SelectOrActivateButtonEventHandler IMSVidWebDVDEventDelegate )
		{
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();
				int dwCookie = 0;
				MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper EventSinkHelper = new MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper();
				m_ConnectionPoint.Advise(EventSinkHelper,out dwCookie );
				EventSinkHelper.m_dwCookie = dwCookie;
				EventSinkHelper.m_SelectOrActivateButtonDelegate= IMSVidWebDVDEventDelegate;
				m_aEventSinkHelpers.Add(EventSinkHelper);
			}
		}
		public void remove_SelectOrActivateButton(MSVidCtlLib.IMSVidWebDVDEvent_SelectOrActivateButtonEventHandler IMSVidWebDVDEventDelegate )
		{
			lock(this)
			{
				if (m_aEventSinkHelpers == null)
					return;
				int iMax = m_aEventSinkHelpers.Count;
				for( int iCur = 0; iCur < iMax ; iCur++)
				{
					MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper EventSinkHelper = (MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper) this.m_aEventSinkHelpers[iCur];
					if( EventSinkHelper.m_SelectOrActivateButtonDelegate != null && EventSinkHelper.m_SelectOrActivateButtonDelegate.Equals(IMSVidWebDVDEventDelegate) == true)
					{
						this.m_aEventSinkHelpers.RemoveAt(iCur);
						m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
						if ( iMax <= 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null ;
							m_aEventSinkHelpers = null ;
						}
						break;
					} // if
				}  // for
			}
		}
		public void add_Resume(MSVidCtlLib.IMSVidWebDVDEvent_ResumeEventHandler IMSVidWebDVDEventDelegate )
		{
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();
				int dwCookie = 0;
				MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper EventSinkHelper = new MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper();
				m_ConnectionPoint.Advise(EventSinkHelper,out dwCookie );
				EventSinkHelper.m_dwCookie = dwCookie;
				EventSinkHelper.m_ResumeDelegate= IMSVidWebDVDEventDelegate;
				m_aEventSinkHelpers.Add(EventSinkHelper);
			}
		}
		public void remove_Resume(MSVidCtlLib.IMSVidWebDVDEvent_ResumeEventHandler IMSVidWebDVDEventDelegate )
		{
			lock(this)
			{
				if (m_aEventSinkHelpers == null)
					return;
				int iMax = m_aEventSinkHelpers.Count;
				for( int iCur = 0; iCur < iMax ; iCur++)
				{
					MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper EventSinkHelper = (MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper) this.m_aEventSinkHelpers[iCur];
					if( EventSinkHelper.m_ResumeDelegate != null && EventSinkHelper.m_ResumeDelegate.Equals(IMSVidWebDVDEventDelegate) == true)
					{
						this.m_aEventSinkHelpers.RemoveAt(iCur);
						m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
						if ( iMax <= 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null ;
							m_aEventSinkHelpers = null ;
						}
						break;
					} // if
				}  // for
			}
		}
		public void add_ShowMenu(MSVidCtlLib.IMSVidWebDVDEvent_ShowMenuEventHandler IMSVidWebDVDEventDelegate )
		{
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();
				int dwCookie = 0;
				MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper EventSinkHelper = new MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper();
				m_ConnectionPoint.Advise(EventSinkHelper,out dwCookie );
				EventSinkHelper.m_dwCookie = dwCookie;
				EventSinkHelper.m_ShowMenuDelegate= IMSVidWebDVDEventDelegate;
				m_aEventSinkHelpers.Add(EventSinkHelper);
			}
		}
		public void remove_ShowMenu(MSVidCtlLib.IMSVidWebDVDEvent_ShowMenuEventHandler IMSVidWebDVDEventDelegate )
		{
			lock(this)
			{
				if (m_aEventSinkHelpers == null)
					return;
				int iMax = m_aEventSinkHelpers.Count;
				for( int iCur = 0; iCur < iMax ; iCur++)
				{
					MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper EventSinkHelper = (MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper) this.m_aEventSinkHelpers[iCur];
					if( EventSinkHelper.m_ShowMenuDelegate != null && EventSinkHelper.m_ShowMenuDelegate.Equals(IMSVidWebDVDEventDelegate) == true)
					{
						this.m_aEventSinkHelpers.RemoveAt(iCur);
						m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
						if ( iMax <= 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null ;
							m_aEventSinkHelpers = null ;
						}
						break;
					} // if
				}  // for
			}
		}
		public void add_PlayBackwards(MSVidCtlLib.IMSVidWebDVDEvent_PlayBackwardsEventHandler IMSVidWebDVDEventDelegate )
		{
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();
				int dwCookie = 0;
				MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper EventSinkHelper = new MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper();
				m_ConnectionPoint.Advise(EventSinkHelper,out dwCookie );
				EventSinkHelper.m_dwCookie = dwCookie;
				EventSinkHelper.m_PlayBackwardsDelegate= IMSVidWebDVDEventDelegate;
				m_aEventSinkHelpers.Add(EventSinkHelper);
			}
		}
		public void remove_PlayBackwards(MSVidCtlLib.IMSVidWebDVDEvent_PlayBackwardsEventHandler IMSVidWebDVDEventDelegate )
		{
			lock(this)
			{
				if (m_aEventSinkHelpers == null)
					return;
				int iMax = m_aEventSinkHelpers.Count;
				for( int iCur = 0; iCur < iMax ; iCur++)
				{
					MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper EventSinkHelper = (MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper) this.m_aEventSinkHelpers[iCur];
					if( EventSinkHelper.m_PlayBackwardsDelegate != null && EventSinkHelper.m_PlayBackwardsDelegate.Equals(IMSVidWebDVDEventDelegate) == true)
					{
						this.m_aEventSinkHelpers.RemoveAt(iCur);
						m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
						if ( iMax <= 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null ;
							m_aEventSinkHelpers = null ;
						}
						break;
					} // if
				}  // for
			}
		}
		public void add_PlayForwards(MSVidCtlLib.IMSVidWebDVDEvent_PlayForwardsEventHandler IMSVidWebDVDEventDelegate )
		{
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();
				int dwCookie = 0;
				MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper EventSinkHelper = new MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper();
				m_ConnectionPoint.Advise(EventSinkHelper,out dwCookie );
				EventSinkHelper.m_dwCookie = dwCookie;
				EventSinkHelper.m_PlayForwardsDelegate= IMSVidWebDVDEventDelegate;
				m_aEventSinkHelpers.Add(EventSinkHelper);
			}
		}
		public void remove_PlayForwards(MSVidCtlLib.IMSVidWebDVDEvent_PlayForwardsEventHandler IMSVidWebDVDEventDelegate )
		{
			lock(this)
			{
				if (m_aEventSinkHelpers == null)
					return;
				int iMax = m_aEventSinkHelpers.Count;
				for( int iCur = 0; iCur < iMax ; iCur++)
				{
					MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper EventSinkHelper = (MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper) this.m_aEventSinkHelpers[iCur];
					if( EventSinkHelper.m_PlayForwardsDelegate != null && EventSinkHelper.m_PlayForwardsDelegate.Equals(IMSVidWebDVDEventDelegate) == true)
					{
						this.m_aEventSinkHelpers.RemoveAt(iCur);
						m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
						if ( iMax <= 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null ;
							m_aEventSinkHelpers = null ;
						}
						break;
					} // if
				}  // for
			}
		}
		public void add_DVDNotify(MSVidCtlLib.IMSVidWebDVDEvent_DVDNotifyEventHandler IMSVidWebDVDEventDelegate )
		{
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();
				int dwCookie = 0;
				MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper EventSinkHelper = new MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper();
				m_ConnectionPoint.Advise(EventSinkHelper,out dwCookie );
				EventSinkHelper.m_dwCookie = dwCookie;
				EventSinkHelper.m_DVDNotifyDelegate= IMSVidWebDVDEventDelegate;
				m_aEventSinkHelpers.Add(EventSinkHelper);
			}
		}
		public void remove_DVDNotify(MSVidCtlLib.IMSVidWebDVDEvent_DVDNotifyEventHandler IMSVidWebDVDEventDelegate )
		{
			lock(this)
			{
				if (m_aEventSinkHelpers == null)
					return;
				int iMax = m_aEventSinkHelpers.Count;
				for( int iCur = 0; iCur < iMax ; iCur++)
				{
					MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper EventSinkHelper = (MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper) this.m_aEventSinkHelpers[iCur];
					if( EventSinkHelper.m_DVDNotifyDelegate != null && EventSinkHelper.m_DVDNotifyDelegate.Equals(IMSVidWebDVDEventDelegate) == true)
					{
						this.m_aEventSinkHelpers.RemoveAt(iCur);
						m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
						if ( iMax <= 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null ;
							m_aEventSinkHelpers = null ;
						}
						break;
					} // if
				}  // for
			}
		}
		public void add_EndOfMedia(MSVidCtlLib.IMSVidPlaybackEvent_EndOfMediaEventHandler_2 IMSVidWebDVDEventDelegate )
		{
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();
				int dwCookie = 0;
				MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper EventSinkHelper = new MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper();
				m_ConnectionPoint.Advise(EventSinkHelper,out dwCookie );
				EventSinkHelper.m_dwCookie = dwCookie;
				EventSinkHelper.m_EndOfMediaDelegate= IMSVidWebDVDEventDelegate;
				m_aEventSinkHelpers.Add(EventSinkHelper);
			}
		}
		public void remove_EndOfMedia(MSVidCtlLib.IMSVidPlaybackEvent_EndOfMediaEventHandler_2 IMSVidWebDVDEventDelegate )
		{
			lock(this)
			{
				if (m_aEventSinkHelpers == null)
					return;
				int iMax = m_aEventSinkHelpers.Count;
				for( int iCur = 0; iCur < iMax ; iCur++)
				{
					MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper EventSinkHelper = (MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper) this.m_aEventSinkHelpers[iCur];
					if( EventSinkHelper.m_EndOfMediaDelegate != null && EventSinkHelper.m_EndOfMediaDelegate.Equals(IMSVidWebDVDEventDelegate) == true)
					{
						this.m_aEventSinkHelpers.RemoveAt(iCur);
						m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
						if ( iMax <= 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null ;
							m_aEventSinkHelpers = null ;
						}
						break;
					} // if
				}  // for
			}
		}
		event MSVidCtlLib.IMSVidWebDVDEvent_ChangeVideoPresModeEventHandler MSVidCtlLib.IMSVidWebDVDEvent_Event.ChangeVideoPresMode
		{
			add { this.add_ChangeVideoPresMode(value); }
			remove { this.remove_ChangeVideoPresMode(value); }
		}
		event MSVidCtlLib.IMSVidWebDVDEvent_ChangeKaraokePresModeEventHandler MSVidCtlLib.IMSVidWebDVDEvent_Event.ChangeKaraokePresMode
		{
			add { this.add_ChangeKaraokePresMode(value); }
			remove { this.remove_ChangeKaraokePresMode(value); }
		}
		event MSVidCtlLib.IMSVidWebDVDEvent_PlayPrevChapterEventHandler MSVidCtlLib.IMSVidWebDVDEvent_Event.IMSVidWebDVDEvent_Event_PlayPrevChapter
		{
			add { this.add_PlayPrevChapter(value); }
			remove { this.remove_PlayPrevChapter(value); }
		}
		event MSVidCtlLib.IMSVidWebDVDEvent_PlayTitleEventHandler MSVidCtlLib.IMSVidWebDVDEvent_Event.IMSVidWebDVDEvent_Event_PlayTitle
		{
			add { this.add_PlayTitle(value); }
			remove { this.remove_PlayTitle(value); }
		}
		event MSVidCtlLib.IMSVidWebDVDEvent_ReturnFromSubmenuEventHandler MSVidCtlLib.IMSVidWebDVDEvent_Event.IMSVidWebDVDEvent_Event_ReturnFromSubmenu
		{
			add { this.add_ReturnFromSubmenu(value); }
			remove { this.remove_ReturnFromSubmenu(value); }
		}
		event MSVidCtlLib.IMSVidWebDVDEvent_StopEventHandler MSVidCtlLib.IMSVidWebDVDEvent_Event.IMSVidWebDVDEvent_Event_Stop
		{
			add { this.add_Stop(value); }
			remove { this.remove_Stop(value); }
		}
		event MSVidCtlLib.IMSVidWebDVDEvent_PlayNextChapterEventHandler MSVidCtlLib.IMSVidWebDVDEvent_Event.IMSVidWebDVDEvent_Event_PlayNextChapter
		{
			add { this.add_PlayNextChapter(value); }
			remove { this.remove_PlayNextChapter(value); }
		}
		event MSVidCtlLib.IMSVidWebDVDEvent_ReplayChapterEventHandler MSVidCtlLib.IMSVidWebDVDEvent_Event.IMSVidWebDVDEvent_Event_ReplayChapter
		{
			add { this.add_ReplayChapter(value); }
			remove { this.remove_ReplayChapter(value); }
		}
		event MSVidCtlLib.IMSVidWebDVDEvent_PlayChapterEventHandler MSVidCtlLib.IMSVidWebDVDEvent_Event.IMSVidWebDVDEvent_Event_PlayChapter
		{
			add { this.add_PlayChapter(value); }
			remove { this.remove_PlayChapter(value); }
		}
		event MSVidCtlLib.IMSVidWebDVDEvent_PlayChapterInTitleEventHandler MSVidCtlLib.IMSVidWebDVDEvent_Event.IMSVidWebDVDEvent_Event_PlayChapterInTitle
		{
			add { this.add_PlayChapterInTitle(value); }
			remove { this.remove_PlayChapterInTitle(value); }
		}
		event MSVidCtlLib.IMSVidWebDVDEvent_PlayAtTimeEventHandler MSVidCtlLib.IMSVidWebDVDEvent_Event.IMSVidWebDVDEvent_Event_PlayAtTime
		{
			add { this.add_PlayAtTime(value); }
			remove { this.remove_PlayAtTime(value); }
		}
		event MSVidCtlLib.IMSVidWebDVDEvent_PlayAtTimeInTitleEventHandler MSVidCtlLib.IMSVidWebDVDEvent_Event.IMSVidWebDVDEvent_Event_PlayAtTimeInTitle
		{
			add { this.add_PlayAtTimeInTitle(value); }
			remove { this.remove_PlayAtTimeInTitle(value); }
		}
		event MSVidCtlLib.IMSVidWebDVDEvent_ChangeCurrentAngleEventHandler MSVidCtlLib.IMSVidWebDVDEvent_Event.ChangeCurrentAngle
		{
			add { this.add_ChangeCurrentAngle(value); }
			remove { this.remove_ChangeCurrentAngle(value); }
		}
		event MSVidCtlLib.IMSVidWebDVDEvent_ChangeCurrentSubpictureStreamEventHandler MSVidCtlLib.IMSVidWebDVDEvent_Event.ChangeCurrentSubpictureStream
		{
			add { this.add_ChangeCurrentSubpictureStream(value); }
			remove { this.remove_ChangeCurrentSubpictureStream(value); }
		}
		event MSVidCtlLib.IMSVidWebDVDEvent_ChangeCurrentAudioStreamEventHandler MSVidCtlLib.IMSVidWebDVDEvent_Event.ChangeCurrentAudioStream
		{
			add { this.add_ChangeCurrentAudioStream(value); }
			remove { this.remove_ChangeCurrentAudioStream(value); }
		}
		event MSVidCtlLib.IMSVidWebDVDEvent_PauseOnEventHandler MSVidCtlLib.IMSVidWebDVDEvent_Event.PauseOn
		{
			add { this.add_PauseOn(value); }
			remove { this.remove_PauseOn(value); }
		}
		event MSVidCtlLib.IMSVidWebDVDEvent_StillOffEventHandler MSVidCtlLib.IMSVidWebDVDEvent_Event.IMSVidWebDVDEvent_Event_StillOff
		{
			add { this.add_StillOff(value); }
			remove { this.remove_StillOff(value); }
		}
		event MSVidCtlLib.IMSVidWebDVDEvent_SelectOrActivateButtonEventHandler MSVidCtlLib.IMSVidWebDVDEvent_Event.SelectOrActivateButton
		{
			add { this.add_SelectOrActivateButton(value); }
			remove { this.remove_SelectOrActivateButton(value); }
		}
		event MSVidCtlLib.IMSVidWebDVDEvent_ResumeEventHandler MSVidCtlLib.IMSVidWebDVDEvent_Event.IMSVidWebDVDEvent_Event_Resume
		{
			add { this.add_Resume(value); }
			remove { this.remove_Resume(value); }
		}
		event MSVidCtlLib.IMSVidWebDVDEvent_ShowMenuEventHandler MSVidCtlLib.IMSVidWebDVDEvent_Event.IMSVidWebDVDEvent_Event_ShowMenu
		{
			add { this.add_ShowMenu(value); }
			remove { this.remove_ShowMenu(value); }
		}
		event MSVidCtlLib.IMSVidWebDVDEvent_PlayBackwardsEventHandler MSVidCtlLib.IMSVidWebDVDEvent_Event.PlayBackwards
		{
			add { this.add_PlayBackwards(value); }
			remove { this.remove_PlayBackwards(value); }
		}
		event MSVidCtlLib.IMSVidWebDVDEvent_PlayForwardsEventHandler MSVidCtlLib.IMSVidWebDVDEvent_Event.PlayForwards
		{
			add { this.add_PlayForwards(value); }
			remove { this.remove_PlayForwards(value); }
		}
		event MSVidCtlLib.IMSVidWebDVDEvent_DVDNotifyEventHandler MSVidCtlLib.IMSVidWebDVDEvent_Event.DVDNotify
		{
			add { this.add_DVDNotify(value); }
			remove { this.remove_DVDNotify(value); }
		}
		event MSVidCtlLib.IMSVidPlaybackEvent_EndOfMediaEventHandler_2 MSVidCtlLib.IMSVidWebDVDEvent_Event.EndOfMedia
		{
			add { this.add_EndOfMedia(value); }
			remove { this.remove_EndOfMedia(value); }
		}
		public IMSVidWebDVDEvent_EventProvider(object container)
		{
			m_ConnectionPointContainer = (System.Runtime.InteropServices.UCOMIConnectionPointContainer) container;
		}
		public void Dispose()
		{
			Finalize();
			System.GC.SuppressFinalize(this);
		}
		// Dispose's cleanup: every sink unadvised and the connection point released.
		private void Finalize()
		{
			lock(this)
			{
				try
				{
					if (m_ConnectionPoint != null)
					{
						foreach (MSVidCtlLib.IMSVidWebDVDEvent_SinkHelper EventSinkHelper in m_aEventSinkHelpers)
							m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
						Marshal.ReleaseComObject(m_ConnectionPoint);
					}
				}
				catch (System.Exception)
				{
				}
			}
		}
		private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer = null;

		private System.Collections.ArrayList m_aEventSinkHelpers = null ;

		private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint = null ;
	} // Class IMSVidWebDVDEvent_EventProvider

	public partial class MSVidWebDVDClass
	{
		public virtual extern event IMSVidWebDVDEvent_ChangeVideoPresModeEventHandler ChangeVideoPresMode;
		public virtual extern event IMSVidWebDVDEvent_ChangeKaraokePresModeEventHandler ChangeKaraokePresMode;
		public virtual extern event IMSVidWebDVDEvent_PlayPrevChapterEventHandler IMSVidWebDVDEvent_Event_PlayPrevChapter;
		public virtual extern event IMSVidWebDVDEvent_PlayTitleEventHandler IMSVidWebDVDEvent_Event_PlayTitle;
		public virtual extern event IMSVidWebDVDEvent_ReturnFromSubmenuEventHandler IMSVidWebDVDEvent_Event_ReturnFromSubmenu;
		public virtual extern event IMSVidWebDVDEvent_StopEventHandler IMSVidWebDVDEvent_Event_Stop;
		public virtual extern event IMSVidWebDVDEvent_PlayNextChapterEventHandler IMSVidWebDVDEvent_Event_PlayNextChapter;
		public virtual extern event IMSVidWebDVDEvent_ReplayChapterEventHandler IMSVidWebDVDEvent_Event_ReplayChapter;
		public virtual extern event IMSVidWebDVDEvent_PlayChapterEventHandler IMSVidWebDVDEvent_Event_PlayChapter;
		public virtual extern event IMSVidWebDVDEvent_PlayChapterInTitleEventHandler IMSVidWebDVDEvent_Event_PlayChapterInTitle;
		public virtual extern event IMSVidWebDVDEvent_PlayAtTimeEventHandler IMSVidWebDVDEvent_Event_PlayAtTime;
		public virtual extern event IMSVidWebDVDEvent_PlayAtTimeInTitleEventHandler IMSVidWebDVDEvent_Event_PlayAtTimeInTitle;
		public virtual extern event IMSVidWebDVDEvent_ChangeCurrentAngleEventHandler ChangeCurrentAngle;
		public virtual extern event IMSVidWebDVDEvent_ChangeCurrentSubpictureStreamEventHandler ChangeCurrentSubpictureStream;
		public virtual extern event IMSVidWebDVDEvent_ChangeCurrentAudioStreamEventHandler ChangeCurrentAudioStream;
		public virtual extern event IMSVidWebDVDEvent_PauseOnEventHandler PauseOn;
		public virtual extern event IMSVidWebDVDEvent_StillOffEventHandler IMSVidWebDVDEvent_Event_StillOff;
		public virtual extern event IMSVidWebDVDEvent_SelectOrActivateButtonEventHandler SelectOrActivateButton;
		public virtual extern event IMSVidWebDVDEvent_ResumeEventHandler IMSVidWebDVDEvent_Event_Resume;
		public virtual extern event IMSVidWebDVDEvent_ShowMenuEventHandler IMSVidWebDVDEvent_Event_ShowMenu;
		public virtual extern event IMSVidWebDVDEvent_PlayBackwardsEventHandler PlayBackwards;
		public virtual extern event IMSVidWebDVDEvent_PlayForwardsEventHandler PlayForwards;
		public virtual extern event IMSVidWebDVDEvent_DVDNotifyEventHandler DVDNotify;
		public virtual extern event IMSVidPlaybackEvent_EndOfMediaEventHandler_2 EndOfMedia;
	}

	[ComEventInterface(typeof(IMSVidFilePlaybackEvent), typeof(IMSVidFilePlaybackEvent_EventProvider))]
	[ComVisible(false)]
	public interface IMSVidFilePlaybackEvent_Event
	{
		event IMSVidPlaybackEvent_EndOfMediaEventHandler EndOfMedia;
	}

	[ClassInterface(ClassInterfaceType.None)]
	public sealed class IMSVidFilePlaybackEvent_SinkHelper: MSVidCtlLib.IMSVidFilePlaybackEvent
	{
		public MSVidCtlLib.IMSVidPlaybackEvent_EndOfMediaEventHandler m_EndOfMediaDelegate ;
		public int m_dwCookie;

		public void EndOfMedia(MSVidVideoPlaybackDevice lpd)
		{
			if (m_EndOfMediaDelegate != null)
				m_EndOfMediaDelegate(lpd);
			return ;
		}
		internal IMSVidFilePlaybackEvent_SinkHelper()
		{
			m_dwCookie = 0;
			m_EndOfMediaDelegate = null;
		}
	} // Class IMSVidFilePlaybackEvent_SinkHelper
	sealed partial class IMSVidFilePlaybackEvent_EventProvider
	{
		event MSVidCtlLib.IMSVidPlaybackEvent_EndOfMediaEventHandler MSVidCtlLib.IMSVidFilePlaybackEvent_Event.EndOfMedia
		{
			add { this.add_EndOfMedia(value); }
			remove { this.remove_EndOfMedia(value); }
		}
		// Dispose's cleanup: every sink unadvised and the connection point released.
		private void Finalize()
		{
			lock(this)
			{
				try
				{
					if (m_ConnectionPoint != null)
					{
						foreach (MSVidCtlLib.IMSVidFilePlaybackEvent_SinkHelper EventSinkHelper in m_aEventSinkHelpers)
							m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
						Marshal.ReleaseComObject(m_ConnectionPoint);
					}
				}
				catch (System.Exception)
				{
				}
			}
		}
	} // Class IMSVidFilePlaybackEvent_EventProvider

	public partial class MSVidFilePlaybackDeviceClass
	{
		public virtual extern event IMSVidPlaybackEvent_EndOfMediaEventHandler EndOfMedia;
	}

	[ComEventInterface(typeof(IMSVidVideoRendererEvent), typeof(IMSVidVideoRendererEvent_EventProvider))]
	[ComVisible(false)]
	public interface IMSVidVideoRendererEvent_Event
	{
		event IMSVidDeviceEvent_StateChangeEventHandler StateChange;
		event IMSVidVideoRendererEvent_OverlayUnavailableEventHandler OverlayUnavailable;
	}

	[ClassInterface(ClassInterfaceType.None)]
	public sealed class IMSVidVideoRendererEvent_SinkHelper: MSVidCtlLib.IMSVidVideoRendererEvent
	{
		public MSVidCtlLib.IMSVidDeviceEvent_StateChangeEventHandler m_StateChangeDelegate ;
		public MSVidCtlLib.IMSVidVideoRendererEvent_OverlayUnavailableEventHandler m_OverlayUnavailableDelegate ;
		public int m_dwCookie;

		public void StateChange(MSVidDevice lpd, int oldState, int newState)
		{
			if (m_StateChangeDelegate != null)
				m_StateChangeDelegate(lpd, oldState, newState);
			return ;
		}
		public void OverlayUnavailable()
		{
			if (m_OverlayUnavailableDelegate != null)
				m_OverlayUnavailableDelegate();
			return ;
		}
		internal IMSVidVideoRendererEvent_SinkHelper()
		{
			m_dwCookie = 0;
			m_StateChangeDelegate = null;
			m_OverlayUnavailableDelegate = null;
		}
	} // Class IMSVidVideoRendererEvent_SinkHelper
	sealed class IMSVidVideoRendererEvent_EventProvider:  MSVidCtlLib.IMSVidVideoRendererEvent_Event , System.IDisposable
	{
		void Init()
		{
			System.Runtime.InteropServices.UCOMIConnectionPoint ifc = null ;
			System.Guid g = new System.Guid(unchecked((int)0x37b03545), unchecked((short)0xa4c8), unchecked((short)0x11D2), unchecked((byte)0xb6), unchecked((byte)0x34), unchecked((byte)0x00), unchecked((byte)0xc0), unchecked((byte)0x4f), unchecked((byte)0x79), unchecked((byte)0x49), unchecked((byte)0x8e));
			m_ConnectionPointContainer.FindConnectionPoint(ref g,out ifc );
			m_ConnectionPoint = ifc;
			m_aEventSinkHelpers = new System.Collections.ArrayList();
		}

		public void add_StateChange(MSVidCtlLib.IMSVidDeviceEvent_StateChangeEventHandler IMSVidVideoRendererEventDelegate )
		{
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();
				int dwCookie = 0;
				MSVidCtlLib.IMSVidVideoRendererEvent_SinkHelper EventSinkHelper = new MSVidCtlLib.IMSVidVideoRendererEvent_SinkHelper();
				m_ConnectionPoint.Advise(EventSinkHelper,out dwCookie );
				EventSinkHelper.m_dwCookie = dwCookie;
				EventSinkHelper.m_StateChangeDelegate= IMSVidVideoRendererEventDelegate;
				m_aEventSinkHelpers.Add(EventSinkHelper);
			}
		}
		public void remove_StateChange(MSVidCtlLib.IMSVidDeviceEvent_StateChangeEventHandler IMSVidVideoRendererEventDelegate )
		{
			lock(this)
			{
				if (m_aEventSinkHelpers == null)
					return;
				int iMax = m_aEventSinkHelpers.Count;
				for( int iCur = 0; iCur < iMax ; iCur++)
				{
					MSVidCtlLib.IMSVidVideoRendererEvent_SinkHelper EventSinkHelper = (MSVidCtlLib.IMSVidVideoRendererEvent_SinkHelper) this.m_aEventSinkHelpers[iCur];
					if( EventSinkHelper.m_StateChangeDelegate != null && EventSinkHelper.m_StateChangeDelegate.Equals(IMSVidVideoRendererEventDelegate) == true)
					{
						this.m_aEventSinkHelpers.RemoveAt(iCur);
						m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
						if ( iMax <= 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null ;
							m_aEventSinkHelpers = null ;
						}
						break;
					} // if
				}  // for
			}
		}
		public void add_OverlayUnavailable(MSVidCtlLib.IMSVidVideoRendererEvent_OverlayUnavailableEventHandler IMSVidVideoRendererEventDelegate )
		{
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();
				int dwCookie = 0;
				MSVidCtlLib.IMSVidVideoRendererEvent_SinkHelper EventSinkHelper = new MSVidCtlLib.IMSVidVideoRendererEvent_SinkHelper();
				m_ConnectionPoint.Advise(EventSinkHelper,out dwCookie );
				EventSinkHelper.m_dwCookie = dwCookie;
				EventSinkHelper.m_OverlayUnavailableDelegate= IMSVidVideoRendererEventDelegate;
				m_aEventSinkHelpers.Add(EventSinkHelper);
			}
		}
		public void remove_OverlayUnavailable(MSVidCtlLib.IMSVidVideoRendererEvent_OverlayUnavailableEventHandler IMSVidVideoRendererEventDelegate )
		{
			lock(this)
			{
				if (m_aEventSinkHelpers == null)
					return;
				int iMax = m_aEventSinkHelpers.Count;
				for( int iCur = 0; iCur < iMax ; iCur++)
				{
					MSVidCtlLib.IMSVidVideoRendererEvent_SinkHelper EventSinkHelper = (MSVidCtlLib.IMSVidVideoRendererEvent_SinkHelper) this.m_aEventSinkHelpers[iCur];
					if( EventSinkHelper.m_OverlayUnavailableDelegate != null && EventSinkHelper.m_OverlayUnavailableDelegate.Equals(IMSVidVideoRendererEventDelegate) == true)
					{
						this.m_aEventSinkHelpers.RemoveAt(iCur);
						m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
						if ( iMax <= 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null ;
							m_aEventSinkHelpers = null ;
						}
						break;
					} // if
				}  // for
			}
		}
		event MSVidCtlLib.IMSVidDeviceEvent_StateChangeEventHandler MSVidCtlLib.IMSVidVideoRendererEvent_Event.StateChange
		{
			add { this.add_StateChange(value); }
			remove { this.remove_StateChange(value); }
		}
		event MSVidCtlLib.IMSVidVideoRendererEvent_OverlayUnavailableEventHandler MSVidCtlLib.IMSVidVideoRendererEvent_Event.OverlayUnavailable
		{
			add { this.add_OverlayUnavailable(value); }
			remove { this.remove_OverlayUnavailable(value); }
		}
		public IMSVidVideoRendererEvent_EventProvider(object container)
		{
			m_ConnectionPointContainer = (System.Runtime.InteropServices.UCOMIConnectionPointContainer) container;
		}
		public void Dispose()
		{
			Finalize();
			System.GC.SuppressFinalize(this);
		}
		// Dispose's cleanup: every sink unadvised and the connection point released.
		private void Finalize()
		{
			lock(this)
			{
				try
				{
					if (m_ConnectionPoint != null)
					{
						foreach (MSVidCtlLib.IMSVidVideoRendererEvent_SinkHelper EventSinkHelper in m_aEventSinkHelpers)
							m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
						Marshal.ReleaseComObject(m_ConnectionPoint);
					}
				}
				catch (System.Exception)
				{
				}
			}
		}
		private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer = null;

		private System.Collections.ArrayList m_aEventSinkHelpers = null ;

		private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint = null ;
	} // Class IMSVidVideoRendererEvent_EventProvider

	public partial class MSVidVideoRendererClass
	{
		public virtual extern event IMSVidDeviceEvent_StateChangeEventHandler StateChange;
		public virtual extern event IMSVidVideoRendererEvent_OverlayUnavailableEventHandler OverlayUnavailable;
	}

	[ComEventInterface(typeof(IMSVidStreamBufferSinkEvent), typeof(IMSVidStreamBufferSinkEvent_EventProvider))]
	[ComVisible(false)]
	public interface IMSVidStreamBufferSinkEvent_Event
	{
		event IMSVidDeviceEvent_StateChangeEventHandler_2 StateChange;
		event IMSVidStreamBufferSinkEvent_CertificateFailureEventHandler CertificateFailure;
		event IMSVidStreamBufferSinkEvent_CertificateSuccessEventHandler CertificateSuccess;
		event IMSVidStreamBufferSinkEvent_WriteFailureEventHandler WriteFailure;
	}

	[ClassInterface(ClassInterfaceType.None)]
	public sealed class IMSVidStreamBufferSinkEvent_SinkHelper: MSVidCtlLib.IMSVidStreamBufferSinkEvent
	{
		public MSVidCtlLib.IMSVidDeviceEvent_StateChangeEventHandler_2 m_StateChangeDelegate ;
		public MSVidCtlLib.IMSVidStreamBufferSinkEvent_CertificateFailureEventHandler m_CertificateFailureDelegate ;
		public MSVidCtlLib.IMSVidStreamBufferSinkEvent_CertificateSuccessEventHandler m_CertificateSuccessDelegate ;
		public MSVidCtlLib.IMSVidStreamBufferSinkEvent_WriteFailureEventHandler m_WriteFailureDelegate ;
		public int m_dwCookie;

		public void StateChange(MSVidDevice lpd, int oldState, int newState)
		{
			if (m_StateChangeDelegate != null)
				m_StateChangeDelegate(lpd, oldState, newState);
			return ;
		}
		public void CertificateFailure()
		{
			if (m_CertificateFailureDelegate != null)
				m_CertificateFailureDelegate();
			return ;
		}
		public void CertificateSuccess()
		{
			if (m_CertificateSuccessDelegate != null)
				m_CertificateSuccessDelegate();
			return ;
		}
		public void WriteFailure()
		{
			if (m_WriteFailureDelegate != null)
				m_WriteFailureDelegate();
			return ;
		}
		internal IMSVidStreamBufferSinkEvent_SinkHelper()
		{
			m_dwCookie = 0;
			m_StateChangeDelegate = null;
			m_CertificateFailureDelegate = null;
			m_CertificateSuccessDelegate = null;
			m_WriteFailureDelegate = null;
		}
	} // Class IMSVidStreamBufferSinkEvent_SinkHelper
	sealed class IMSVidStreamBufferSinkEvent_EventProvider:  MSVidCtlLib.IMSVidStreamBufferSinkEvent_Event , System.IDisposable
	{
		void Init()
		{
			System.Runtime.InteropServices.UCOMIConnectionPoint ifc = null ;
			System.Guid g = new System.Guid(unchecked((int)0xf798a36b), unchecked((short)0xb05b), unchecked((short)0x4BBE), unchecked((byte)0x97), unchecked((byte)0x03), unchecked((byte)0xea), unchecked((byte)0xea), unchecked((byte)0x7d), unchecked((byte)0x61), unchecked((byte)0xcd), unchecked((byte)0x51));
			m_ConnectionPointContainer.FindConnectionPoint(ref g,out ifc );
			m_ConnectionPoint = ifc;
			m_aEventSinkHelpers = new System.Collections.ArrayList();
		}

		public void add_StateChange(MSVidCtlLib.IMSVidDeviceEvent_StateChangeEventHandler_2 IMSVidStreamBufferSinkEventDelegate )
		{
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();
				int dwCookie = 0;
				MSVidCtlLib.IMSVidStreamBufferSinkEvent_SinkHelper EventSinkHelper = new MSVidCtlLib.IMSVidStreamBufferSinkEvent_SinkHelper();
				m_ConnectionPoint.Advise(EventSinkHelper,out dwCookie );
				EventSinkHelper.m_dwCookie = dwCookie;
				EventSinkHelper.m_StateChangeDelegate= IMSVidStreamBufferSinkEventDelegate;
				m_aEventSinkHelpers.Add(EventSinkHelper);
			}
		}
		public void remove_StateChange(MSVidCtlLib.IMSVidDeviceEvent_StateChangeEventHandler_2 IMSVidStreamBufferSinkEventDelegate )
		{
			lock(this)
			{
				if (m_aEventSinkHelpers == null)
					return;
				int iMax = m_aEventSinkHelpers.Count;
				for( int iCur = 0; iCur < iMax ; iCur++)
				{
					MSVidCtlLib.IMSVidStreamBufferSinkEvent_SinkHelper EventSinkHelper = (MSVidCtlLib.IMSVidStreamBufferSinkEvent_SinkHelper) this.m_aEventSinkHelpers[iCur];
					if( EventSinkHelper.m_StateChangeDelegate != null && EventSinkHelper.m_StateChangeDelegate.Equals(IMSVidStreamBufferSinkEventDelegate) == true)
					{
						this.m_aEventSinkHelpers.RemoveAt(iCur);
						m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
						if ( iMax <= 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null ;
							m_aEventSinkHelpers = null ;
						}
						break;
					} // if
				}  // for
			}
		}
		public void add_CertificateFailure(MSVidCtlLib.IMSVidStreamBufferSinkEvent_CertificateFailureEventHandler IMSVidStreamBufferSinkEventDelegate )
		{
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();
				int dwCookie = 0;
				MSVidCtlLib.IMSVidStreamBufferSinkEvent_SinkHelper EventSinkHelper = new MSVidCtlLib.IMSVidStreamBufferSinkEvent_SinkHelper();
				m_ConnectionPoint.Advise(EventSinkHelper,out dwCookie );
				EventSinkHelper.m_dwCookie = dwCookie;
				EventSinkHelper.m_CertificateFailureDelegate= IMSVidStreamBufferSinkEventDelegate;
				m_aEventSinkHelpers.Add(EventSinkHelper);
			}
		}
		public void remove_CertificateFailure(MSVidCtlLib.IMSVidStreamBufferSinkEvent_CertificateFailureEventHandler IMSVidStreamBufferSinkEventDelegate )
		{
			lock(this)
			{
				if (m_aEventSinkHelpers == null)
					return;
				int iMax = m_aEventSinkHelpers.Count;
				for( int iCur = 0; iCur < iMax ; iCur++)
				{
					MSVidCtlLib.IMSVidStreamBufferSinkEvent_SinkHelper EventSinkHelper = (MSVidCtlLib.IMSVidStreamBufferSinkEvent_SinkHelper) this.m_aEventSinkHelpers[iCur];
					if( EventSinkHelper.m_CertificateFailureDelegate != null && EventSinkHelper.m_CertificateFailureDelegate.Equals(IMSVidStreamBufferSinkEventDelegate) == true)
					{
						this.m_aEventSinkHelpers.RemoveAt(iCur);
						m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
						if ( iMax <= 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null ;
							m_aEventSinkHelpers = null ;
						}
						break;
					} // if
				}  // for
			}
		}
		public void add_CertificateSuccess(MSVidCtlLib.IMSVidStreamBufferSinkEvent_CertificateSuccessEventHandler IMSVidStreamBufferSinkEventDelegate )
		{
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();
				int dwCookie = 0;
				MSVidCtlLib.IMSVidStreamBufferSinkEvent_SinkHelper EventSinkHelper = new MSVidCtlLib.IMSVidStreamBufferSinkEvent_SinkHelper();
				m_ConnectionPoint.Advise(EventSinkHelper,out dwCookie );
				EventSinkHelper.m_dwCookie = dwCookie;
				EventSinkHelper.m_CertificateSuccessDelegate= IMSVidStreamBufferSinkEventDelegate;
				m_aEventSinkHelpers.Add(EventSinkHelper);
			}
		}
		public void remove_CertificateSuccess(MSVidCtlLib.IMSVidStreamBufferSinkEvent_CertificateSuccessEventHandler IMSVidStreamBufferSinkEventDelegate )
		{
			lock(this)
			{
				if (m_aEventSinkHelpers == null)
					return;
				int iMax = m_aEventSinkHelpers.Count;
				for( int iCur = 0; iCur < iMax ; iCur++)
				{
					MSVidCtlLib.IMSVidStreamBufferSinkEvent_SinkHelper EventSinkHelper = (MSVidCtlLib.IMSVidStreamBufferSinkEvent_SinkHelper) this.m_aEventSinkHelpers[iCur];
					if( EventSinkHelper.m_CertificateSuccessDelegate != null && EventSinkHelper.m_CertificateSuccessDelegate.Equals(IMSVidStreamBufferSinkEventDelegate) == true)
					{
						this.m_aEventSinkHelpers.RemoveAt(iCur);
						m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
						if ( iMax <= 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null ;
							m_aEventSinkHelpers = null ;
						}
						break;
					} // if
				}  // for
			}
		}
		public void add_WriteFailure(MSVidCtlLib.IMSVidStreamBufferSinkEvent_WriteFailureEventHandler IMSVidStreamBufferSinkEventDelegate )
		{
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();
				int dwCookie = 0;
				MSVidCtlLib.IMSVidStreamBufferSinkEvent_SinkHelper EventSinkHelper = new MSVidCtlLib.IMSVidStreamBufferSinkEvent_SinkHelper();
				m_ConnectionPoint.Advise(EventSinkHelper,out dwCookie );
				EventSinkHelper.m_dwCookie = dwCookie;
				EventSinkHelper.m_WriteFailureDelegate= IMSVidStreamBufferSinkEventDelegate;
				m_aEventSinkHelpers.Add(EventSinkHelper);
			}
		}
		public void remove_WriteFailure(MSVidCtlLib.IMSVidStreamBufferSinkEvent_WriteFailureEventHandler IMSVidStreamBufferSinkEventDelegate )
		{
			lock(this)
			{
				if (m_aEventSinkHelpers == null)
					return;
				int iMax = m_aEventSinkHelpers.Count;
				for( int iCur = 0; iCur < iMax ; iCur++)
				{
					MSVidCtlLib.IMSVidStreamBufferSinkEvent_SinkHelper EventSinkHelper = (MSVidCtlLib.IMSVidStreamBufferSinkEvent_SinkHelper) this.m_aEventSinkHelpers[iCur];
					if( EventSinkHelper.m_WriteFailureDelegate != null && EventSinkHelper.m_WriteFailureDelegate.Equals(IMSVidStreamBufferSinkEventDelegate) == true)
					{
						this.m_aEventSinkHelpers.RemoveAt(iCur);
						m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
						if ( iMax <= 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null ;
							m_aEventSinkHelpers = null ;
						}
						break;
					} // if
				}  // for
			}
		}
		event MSVidCtlLib.IMSVidDeviceEvent_StateChangeEventHandler_2 MSVidCtlLib.IMSVidStreamBufferSinkEvent_Event.StateChange
		{
			add { this.add_StateChange(value); }
			remove { this.remove_StateChange(value); }
		}
		event MSVidCtlLib.IMSVidStreamBufferSinkEvent_CertificateFailureEventHandler MSVidCtlLib.IMSVidStreamBufferSinkEvent_Event.CertificateFailure
		{
			add { this.add_CertificateFailure(value); }
			remove { this.remove_CertificateFailure(value); }
		}
		event MSVidCtlLib.IMSVidStreamBufferSinkEvent_CertificateSuccessEventHandler MSVidCtlLib.IMSVidStreamBufferSinkEvent_Event.CertificateSuccess
		{
			add { this.add_CertificateSuccess(value); }
			remove { this.remove_CertificateSuccess(value); }
		}
		event MSVidCtlLib.IMSVidStreamBufferSinkEvent_WriteFailureEventHandler MSVidCtlLib.IMSVidStreamBufferSinkEvent_Event.WriteFailure
		{
			add { this.add_WriteFailure(value); }
			remove { this.remove_WriteFailure(value); }
		}
		public IMSVidStreamBufferSinkEvent_EventProvider(object container)
		{
			m_ConnectionPointContainer = (System.Runtime.InteropServices.UCOMIConnectionPointContainer) container;
		}
		public void Dispose()
		{
			Finalize();
			System.GC.SuppressFinalize(this);
		}
		// Dispose's cleanup: every sink unadvised and the connection point released.
		private void Finalize()
		{
			lock(this)
			{
				try
				{
					if (m_ConnectionPoint != null)
					{
						foreach (MSVidCtlLib.IMSVidStreamBufferSinkEvent_SinkHelper EventSinkHelper in m_aEventSinkHelpers)
							m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
						Marshal.ReleaseComObject(m_ConnectionPoint);
					}
				}
				catch (System.Exception)
				{
				}
			}
		}
		private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer = null;

		private System.Collections.ArrayList m_aEventSinkHelpers = null ;

		private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint = null ;
	} // Class IMSVidStreamBufferSinkEvent_EventProvider

	public partial class MSVidStreamBufferSinkClass
	{
		public virtual extern event IMSVidDeviceEvent_StateChangeEventHandler_2 StateChange;
		public virtual extern event IMSVidStreamBufferSinkEvent_CertificateFailureEventHandler CertificateFailure;
		public virtual extern event IMSVidStreamBufferSinkEvent_CertificateSuccessEventHandler CertificateSuccess;
		public virtual extern event IMSVidStreamBufferSinkEvent_WriteFailureEventHandler WriteFailure;
	}

	[ComEventInterface(typeof(IMSVidStreamBufferSourceEvent), typeof(IMSVidStreamBufferSourceEvent_EventProvider))]
	[ComVisible(false)]
	public interface IMSVidStreamBufferSourceEvent_Event
	{
		event IMSVidPlaybackEvent_EndOfMediaEventHandler_3 EndOfMedia;
		event IMSVidStreamBufferSourceEvent_CertificateFailureEventHandler CertificateFailure;
		event IMSVidStreamBufferSourceEvent_CertificateSuccessEventHandler CertificateSuccess;
		event IMSVidStreamBufferSourceEvent_RatingsBlockedEventHandler RatingsBlocked;
		event IMSVidStreamBufferSourceEvent_RatingsUnblockedEventHandler RatingsUnblocked;
		event IMSVidStreamBufferSourceEvent_RatingsChangedEventHandler RatingsChanged;
		event IMSVidStreamBufferSourceEvent_TimeHoleEventHandler TimeHole;
		event IMSVidStreamBufferSourceEvent_StaleDataReadEventHandler StaleDataRead;
		event IMSVidStreamBufferSourceEvent_ContentBecomingStaleEventHandler ContentBecomingStale;
		event IMSVidStreamBufferSourceEvent_StaleFileDeletedEventHandler StaleFileDeleted;
	}

	[ClassInterface(ClassInterfaceType.None)]
	public sealed class IMSVidStreamBufferSourceEvent_SinkHelper: MSVidCtlLib.IMSVidStreamBufferSourceEvent
	{
		public MSVidCtlLib.IMSVidPlaybackEvent_EndOfMediaEventHandler_3 m_EndOfMediaDelegate ;
		public MSVidCtlLib.IMSVidStreamBufferSourceEvent_CertificateFailureEventHandler m_CertificateFailureDelegate ;
		public MSVidCtlLib.IMSVidStreamBufferSourceEvent_CertificateSuccessEventHandler m_CertificateSuccessDelegate ;
		public MSVidCtlLib.IMSVidStreamBufferSourceEvent_RatingsBlockedEventHandler m_RatingsBlockedDelegate ;
		public MSVidCtlLib.IMSVidStreamBufferSourceEvent_RatingsUnblockedEventHandler m_RatingsUnblockedDelegate ;
		public MSVidCtlLib.IMSVidStreamBufferSourceEvent_RatingsChangedEventHandler m_RatingsChangedDelegate ;
		public MSVidCtlLib.IMSVidStreamBufferSourceEvent_TimeHoleEventHandler m_TimeHoleDelegate ;
		public MSVidCtlLib.IMSVidStreamBufferSourceEvent_StaleDataReadEventHandler m_StaleDataReadDelegate ;
		public MSVidCtlLib.IMSVidStreamBufferSourceEvent_ContentBecomingStaleEventHandler m_ContentBecomingStaleDelegate ;
		public MSVidCtlLib.IMSVidStreamBufferSourceEvent_StaleFileDeletedEventHandler m_StaleFileDeletedDelegate ;
		public int m_dwCookie;

		public void EndOfMedia(MSVidVideoPlaybackDevice lpd)
		{
			if (m_EndOfMediaDelegate != null)
				m_EndOfMediaDelegate(lpd);
			return ;
		}
		public void CertificateFailure()
		{
			if (m_CertificateFailureDelegate != null)
				m_CertificateFailureDelegate();
			return ;
		}
		public void CertificateSuccess()
		{
			if (m_CertificateSuccessDelegate != null)
				m_CertificateSuccessDelegate();
			return ;
		}
		public void RatingsBlocked()
		{
			if (m_RatingsBlockedDelegate != null)
				m_RatingsBlockedDelegate();
			return ;
		}
		public void RatingsUnblocked()
		{
			if (m_RatingsUnblockedDelegate != null)
				m_RatingsUnblockedDelegate();
			return ;
		}
		public void RatingsChanged()
		{
			if (m_RatingsChangedDelegate != null)
				m_RatingsChangedDelegate();
			return ;
		}
		public void TimeHole(int StreamOffsetMS, int SizeMS)
		{
			if (m_TimeHoleDelegate != null)
				m_TimeHoleDelegate(StreamOffsetMS, SizeMS);
			return ;
		}
		public void StaleDataRead()
		{
			if (m_StaleDataReadDelegate != null)
				m_StaleDataReadDelegate();
			return ;
		}
		public void ContentBecomingStale()
		{
			if (m_ContentBecomingStaleDelegate != null)
				m_ContentBecomingStaleDelegate();
			return ;
		}
		public void StaleFileDeleted()
		{
			if (m_StaleFileDeletedDelegate != null)
				m_StaleFileDeletedDelegate();
			return ;
		}
		internal IMSVidStreamBufferSourceEvent_SinkHelper()
		{
			m_dwCookie = 0;
			m_EndOfMediaDelegate = null;
			m_CertificateFailureDelegate = null;
			m_CertificateSuccessDelegate = null;
			m_RatingsBlockedDelegate = null;
			m_RatingsUnblockedDelegate = null;
			m_RatingsChangedDelegate = null;
			m_TimeHoleDelegate = null;
			m_StaleDataReadDelegate = null;
			m_ContentBecomingStaleDelegate = null;
			m_StaleFileDeletedDelegate = null;
		}
	} // Class IMSVidStreamBufferSourceEvent_SinkHelper
	sealed class IMSVidStreamBufferSourceEvent_EventProvider:  MSVidCtlLib.IMSVidStreamBufferSourceEvent_Event , System.IDisposable
	{
		void Init()
		{
			System.Runtime.InteropServices.UCOMIConnectionPoint ifc = null ;
			System.Guid g = new System.Guid(unchecked((int)0x50ce8a7d), unchecked((short)0x9c28), unchecked((short)0x4DA8), unchecked((byte)0x90), unchecked((byte)0x42), unchecked((byte)0xcd), unchecked((byte)0xfa), unchecked((byte)0x71), unchecked((byte)0x16), unchecked((byte)0xf9), unchecked((byte)0x79));
			m_ConnectionPointContainer.FindConnectionPoint(ref g,out ifc );
			m_ConnectionPoint = ifc;
			m_aEventSinkHelpers = new System.Collections.ArrayList();
		}

		public void add_EndOfMedia(MSVidCtlLib.IMSVidPlaybackEvent_EndOfMediaEventHandler_3 IMSVidStreamBufferSourceEventDelegate )
		{
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();
				int dwCookie = 0;
				MSVidCtlLib.IMSVidStreamBufferSourceEvent_SinkHelper EventSinkHelper = new MSVidCtlLib.IMSVidStreamBufferSourceEvent_SinkHelper();
				m_ConnectionPoint.Advise(EventSinkHelper,out dwCookie );
				EventSinkHelper.m_dwCookie = dwCookie;
				EventSinkHelper.m_EndOfMediaDelegate= IMSVidStreamBufferSourceEventDelegate;
				m_aEventSinkHelpers.Add(EventSinkHelper);
			}
		}
		public void remove_EndOfMedia(MSVidCtlLib.IMSVidPlaybackEvent_EndOfMediaEventHandler_3 IMSVidStreamBufferSourceEventDelegate )
		{
			lock(this)
			{
				if (m_aEventSinkHelpers == null)
					return;
				int iMax = m_aEventSinkHelpers.Count;
				for( int iCur = 0; iCur < iMax ; iCur++)
				{
					MSVidCtlLib.IMSVidStreamBufferSourceEvent_SinkHelper EventSinkHelper = (MSVidCtlLib.IMSVidStreamBufferSourceEvent_SinkHelper) this.m_aEventSinkHelpers[iCur];
					if( EventSinkHelper.m_EndOfMediaDelegate != null && EventSinkHelper.m_EndOfMediaDelegate.Equals(IMSVidStreamBufferSourceEventDelegate) == true)
					{
						this.m_aEventSinkHelpers.RemoveAt(iCur);
						m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
						if ( iMax <= 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null ;
							m_aEventSinkHelpers = null ;
						}
						break;
					} // if
				}  // for
			}
		}
		public void add_CertificateFailure(MSVidCtlLib.IMSVidStreamBufferSourceEvent_CertificateFailureEventHandler IMSVidStreamBufferSourceEventDelegate )
		{
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();
				int dwCookie = 0;
				MSVidCtlLib.IMSVidStreamBufferSourceEvent_SinkHelper EventSinkHelper = new MSVidCtlLib.IMSVidStreamBufferSourceEvent_SinkHelper();
				m_ConnectionPoint.Advise(EventSinkHelper,out dwCookie );
				EventSinkHelper.m_dwCookie = dwCookie;
				EventSinkHelper.m_CertificateFailureDelegate= IMSVidStreamBufferSourceEventDelegate;
				m_aEventSinkHelpers.Add(EventSinkHelper);
			}
		}
		public void remove_CertificateFailure(MSVidCtlLib.IMSVidStreamBufferSourceEvent_CertificateFailureEventHandler IMSVidStreamBufferSourceEventDelegate )
		{
			lock(this)
			{
				if (m_aEventSinkHelpers == null)
					return;
				int iMax = m_aEventSinkHelpers.Count;
				for( int iCur = 0; iCur < iMax ; iCur++)
				{
					MSVidCtlLib.IMSVidStreamBufferSourceEvent_SinkHelper EventSinkHelper = (MSVidCtlLib.IMSVidStreamBufferSourceEvent_SinkHelper) this.m_aEventSinkHelpers[iCur];
					if( EventSinkHelper.m_CertificateFailureDelegate != null && EventSinkHelper.m_CertificateFailureDelegate.Equals(IMSVidStreamBufferSourceEventDelegate) == true)
					{
						this.m_aEventSinkHelpers.RemoveAt(iCur);
						m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
						if ( iMax <= 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null ;
							m_aEventSinkHelpers = null ;
						}
						break;
					} // if
				}  // for
			}
		}
		public void add_CertificateSuccess(MSVidCtlLib.IMSVidStreamBufferSourceEvent_CertificateSuccessEventHandler IMSVidStreamBufferSourceEventDelegate )
		{
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();
				int dwCookie = 0;
				MSVidCtlLib.IMSVidStreamBufferSourceEvent_SinkHelper EventSinkHelper = new MSVidCtlLib.IMSVidStreamBufferSourceEvent_SinkHelper();
				m_ConnectionPoint.Advise(EventSinkHelper,out dwCookie );
				EventSinkHelper.m_dwCookie = dwCookie;
				EventSinkHelper.m_CertificateSuccessDelegate= IMSVidStreamBufferSourceEventDelegate;
				m_aEventSinkHelpers.Add(EventSinkHelper);
			}
		}
		public void remove_CertificateSuccess(MSVidCtlLib.IMSVidStreamBufferSourceEvent_CertificateSuccessEventHandler IMSVidStreamBufferSourceEventDelegate )
		{
			lock(this)
			{
				if (m_aEventSinkHelpers == null)
					return;
				int iMax = m_aEventSinkHelpers.Count;
				for( int iCur = 0; iCur < iMax ; iCur++)
				{
					MSVidCtlLib.IMSVidStreamBufferSourceEvent_SinkHelper EventSinkHelper = (MSVidCtlLib.IMSVidStreamBufferSourceEvent_SinkHelper) this.m_aEventSinkHelpers[iCur];
					if( EventSinkHelper.m_CertificateSuccessDelegate != null && EventSinkHelper.m_CertificateSuccessDelegate.Equals(IMSVidStreamBufferSourceEventDelegate) == true)
					{
						this.m_aEventSinkHelpers.RemoveAt(iCur);
						m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
						if ( iMax <= 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null ;
							m_aEventSinkHelpers = null ;
						}
						break;
					} // if
				}  // for
			}
		}
		public void add_RatingsBlocked(MSVidCtlLib.IMSVidStreamBufferSourceEvent_RatingsBlockedEventHandler IMSVidStreamBufferSourceEventDelegate )
		{
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();
				int dwCookie = 0;
				MSVidCtlLib.IMSVidStreamBufferSourceEvent_SinkHelper EventSinkHelper = new MSVidCtlLib.IMSVidStreamBufferSourceEvent_SinkHelper();
				m_ConnectionPoint.Advise(EventSinkHelper,out dwCookie );
				EventSinkHelper.m_dwCookie = dwCookie;
				EventSinkHelper.m_RatingsBlockedDelegate= IMSVidStreamBufferSourceEventDelegate;
				m_aEventSinkHelpers.Add(EventSinkHelper);
			}
		}
		public void remove_RatingsBlocked(MSVidCtlLib.IMSVidStreamBufferSourceEvent_RatingsBlockedEventHandler IMSVidStreamBufferSourceEventDelegate )
		{
			lock(this)
			{
				if (m_aEventSinkHelpers == null)
					return;
				int iMax = m_aEventSinkHelpers.Count;
				for( int iCur = 0; iCur < iMax ; iCur++)
				{
					MSVidCtlLib.IMSVidStreamBufferSourceEvent_SinkHelper EventSinkHelper = (MSVidCtlLib.IMSVidStreamBufferSourceEvent_SinkHelper) this.m_aEventSinkHelpers[iCur];
					if( EventSinkHelper.m_RatingsBlockedDelegate != null && EventSinkHelper.m_RatingsBlockedDelegate.Equals(IMSVidStreamBufferSourceEventDelegate) == true)
					{
						this.m_aEventSinkHelpers.RemoveAt(iCur);
						m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
						if ( iMax <= 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null ;
							m_aEventSinkHelpers = null ;
						}
						break;
					} // if
				}  // for
			}
		}
		public void add_RatingsUnblocked(MSVidCtlLib.IMSVidStreamBufferSourceEvent_RatingsUnblockedEventHandler IMSVidStreamBufferSourceEventDelegate )
		{
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();
				int dwCookie = 0;
				MSVidCtlLib.IMSVidStreamBufferSourceEvent_SinkHelper EventSinkHelper = new MSVidCtlLib.IMSVidStreamBufferSourceEvent_SinkHelper();
				m_ConnectionPoint.Advise(EventSinkHelper,out dwCookie );
				EventSinkHelper.m_dwCookie = dwCookie;
				EventSinkHelper.m_RatingsUnblockedDelegate= IMSVidStreamBufferSourceEventDelegate;
				m_aEventSinkHelpers.Add(EventSinkHelper);
			}
		}
		public void remove_RatingsUnblocked(MSVidCtlLib.IMSVidStreamBufferSourceEvent_RatingsUnblockedEventHandler IMSVidStreamBufferSourceEventDelegate )
		{
			lock(this)
			{
				if (m_aEventSinkHelpers == null)
					return;
				int iMax = m_aEventSinkHelpers.Count;
				for( int iCur = 0; iCur < iMax ; iCur++)
				{
					MSVidCtlLib.IMSVidStreamBufferSourceEvent_SinkHelper EventSinkHelper = (MSVidCtlLib.IMSVidStreamBufferSourceEvent_SinkHelper) this.m_aEventSinkHelpers[iCur];
					if( EventSinkHelper.m_RatingsUnblockedDelegate != null && EventSinkHelper.m_RatingsUnblockedDelegate.Equals(IMSVidStreamBufferSourceEventDelegate) == true)
					{
						this.m_aEventSinkHelpers.RemoveAt(iCur);
						m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
						if ( iMax <= 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null ;
							m_aEventSinkHelpers = null ;
						}
						break;
					} // if
				}  // for
			}
		}
		public void add_RatingsChanged(MSVidCtlLib.IMSVidStreamBufferSourceEvent_RatingsChangedEventHandler IMSVidStreamBufferSourceEventDelegate )
		{
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();
				int dwCookie = 0;
				MSVidCtlLib.IMSVidStreamBufferSourceEvent_SinkHelper EventSinkHelper = new MSVidCtlLib.IMSVidStreamBufferSourceEvent_SinkHelper();
				m_ConnectionPoint.Advise(EventSinkHelper,out dwCookie );
				EventSinkHelper.m_dwCookie = dwCookie;
				EventSinkHelper.m_RatingsChangedDelegate= IMSVidStreamBufferSourceEventDelegate;
				m_aEventSinkHelpers.Add(EventSinkHelper);
			}
		}
		public void remove_RatingsChanged(MSVidCtlLib.IMSVidStreamBufferSourceEvent_RatingsChangedEventHandler IMSVidStreamBufferSourceEventDelegate )
		{
			lock(this)
			{
				if (m_aEventSinkHelpers == null)
					return;
				int iMax = m_aEventSinkHelpers.Count;
				for( int iCur = 0; iCur < iMax ; iCur++)
				{
					MSVidCtlLib.IMSVidStreamBufferSourceEvent_SinkHelper EventSinkHelper = (MSVidCtlLib.IMSVidStreamBufferSourceEvent_SinkHelper) this.m_aEventSinkHelpers[iCur];
					if( EventSinkHelper.m_RatingsChangedDelegate != null && EventSinkHelper.m_RatingsChangedDelegate.Equals(IMSVidStreamBufferSourceEventDelegate) == true)
					{
						this.m_aEventSinkHelpers.RemoveAt(iCur);
						m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
						if ( iMax <= 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null ;
							m_aEventSinkHelpers = null ;
						}
						break;
					} // if
				}  // for
			}
		}
		public void add_TimeHole(MSVidCtlLib.IMSVidStreamBufferSourceEvent_TimeHoleEventHandler IMSVidStreamBufferSourceEventDelegate )
		{
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();
				int dwCookie = 0;
				MSVidCtlLib.IMSVidStreamBufferSourceEvent_SinkHelper EventSinkHelper = new MSVidCtlLib.IMSVidStreamBufferSourceEvent_SinkHelper();
				m_ConnectionPoint.Advise(EventSinkHelper,out dwCookie );
				EventSinkHelper.m_dwCookie = dwCookie;
				EventSinkHelper.m_TimeHoleDelegate= IMSVidStreamBufferSourceEventDelegate;
				m_aEventSinkHelpers.Add(EventSinkHelper);
			}
		}
		public void remove_TimeHole(MSVidCtlLib.IMSVidStreamBufferSourceEvent_TimeHoleEventHandler IMSVidStreamBufferSourceEventDelegate )
		{
			lock(this)
			{
				if (m_aEventSinkHelpers == null)
					return;
				int iMax = m_aEventSinkHelpers.Count;
				for( int iCur = 0; iCur < iMax ; iCur++)
				{
					MSVidCtlLib.IMSVidStreamBufferSourceEvent_SinkHelper EventSinkHelper = (MSVidCtlLib.IMSVidStreamBufferSourceEvent_SinkHelper) this.m_aEventSinkHelpers[iCur];
					if( EventSinkHelper.m_TimeHoleDelegate != null && EventSinkHelper.m_TimeHoleDelegate.Equals(IMSVidStreamBufferSourceEventDelegate) == true)
					{
						this.m_aEventSinkHelpers.RemoveAt(iCur);
						m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
						if ( iMax <= 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null ;
							m_aEventSinkHelpers = null ;
						}
						break;
					} // if
				}  // for
			}
		}
		public void add_StaleDataRead(MSVidCtlLib.IMSVidStreamBufferSourceEvent_StaleDataReadEventHandler IMSVidStreamBufferSourceEventDelegate )
		{
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();
				int dwCookie = 0;
				MSVidCtlLib.IMSVidStreamBufferSourceEvent_SinkHelper EventSinkHelper = new MSVidCtlLib.IMSVidStreamBufferSourceEvent_SinkHelper();
				m_ConnectionPoint.Advise(EventSinkHelper,out dwCookie );
				EventSinkHelper.m_dwCookie = dwCookie;
				EventSinkHelper.m_StaleDataReadDelegate= IMSVidStreamBufferSourceEventDelegate;
				m_aEventSinkHelpers.Add(EventSinkHelper);
			}
		}
		public void remove_StaleDataRead(MSVidCtlLib.IMSVidStreamBufferSourceEvent_StaleDataReadEventHandler IMSVidStreamBufferSourceEventDelegate )
		{
			lock(this)
			{
				if (m_aEventSinkHelpers == null)
					return;
				int iMax = m_aEventSinkHelpers.Count;
				for( int iCur = 0; iCur < iMax ; iCur++)
				{
					MSVidCtlLib.IMSVidStreamBufferSourceEvent_SinkHelper EventSinkHelper = (MSVidCtlLib.IMSVidStreamBufferSourceEvent_SinkHelper) this.m_aEventSinkHelpers[iCur];
					if( EventSinkHelper.m_StaleDataReadDelegate != null && EventSinkHelper.m_StaleDataReadDelegate.Equals(IMSVidStreamBufferSourceEventDelegate) == true)
					{
						this.m_aEventSinkHelpers.RemoveAt(iCur);
						m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
						if ( iMax <= 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null ;
							m_aEventSinkHelpers = null ;
						}
						break;
					} // if
				}  // for
			}
		}
		public void add_ContentBecomingStale(MSVidCtlLib.IMSVidStreamBufferSourceEvent_ContentBecomingStaleEventHandler IMSVidStreamBufferSourceEventDelegate )
		{
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();
				int dwCookie = 0;
				MSVidCtlLib.IMSVidStreamBufferSourceEvent_SinkHelper EventSinkHelper = new MSVidCtlLib.IMSVidStreamBufferSourceEvent_SinkHelper();
				m_ConnectionPoint.Advise(EventSinkHelper,out dwCookie );
				EventSinkHelper.m_dwCookie = dwCookie;
				EventSinkHelper.m_ContentBecomingStaleDelegate= IMSVidStreamBufferSourceEventDelegate;
				m_aEventSinkHelpers.Add(EventSinkHelper);
			}
		}
		public void remove_ContentBecomingStale(MSVidCtlLib.IMSVidStreamBufferSourceEvent_ContentBecomingStaleEventHandler IMSVidStreamBufferSourceEventDelegate )
		{
			lock(this)
			{
				if (m_aEventSinkHelpers == null)
					return;
				int iMax = m_aEventSinkHelpers.Count;
				for( int iCur = 0; iCur < iMax ; iCur++)
				{
					MSVidCtlLib.IMSVidStreamBufferSourceEvent_SinkHelper EventSinkHelper = (MSVidCtlLib.IMSVidStreamBufferSourceEvent_SinkHelper) this.m_aEventSinkHelpers[iCur];
					if( EventSinkHelper.m_ContentBecomingStaleDelegate != null && EventSinkHelper.m_ContentBecomingStaleDelegate.Equals(IMSVidStreamBufferSourceEventDelegate) == true)
					{
						this.m_aEventSinkHelpers.RemoveAt(iCur);
						m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
						if ( iMax <= 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null ;
							m_aEventSinkHelpers = null ;
						}
						break;
					} // if
				}  // for
			}
		}
		public void add_StaleFileDeleted(MSVidCtlLib.IMSVidStreamBufferSourceEvent_StaleFileDeletedEventHandler IMSVidStreamBufferSourceEventDelegate )
		{
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();
				int dwCookie = 0;
				MSVidCtlLib.IMSVidStreamBufferSourceEvent_SinkHelper EventSinkHelper = new MSVidCtlLib.IMSVidStreamBufferSourceEvent_SinkHelper();
				m_ConnectionPoint.Advise(EventSinkHelper,out dwCookie );
				EventSinkHelper.m_dwCookie = dwCookie;
				EventSinkHelper.m_StaleFileDeletedDelegate= IMSVidStreamBufferSourceEventDelegate;
				m_aEventSinkHelpers.Add(EventSinkHelper);
			}
		}
		public void remove_StaleFileDeleted(MSVidCtlLib.IMSVidStreamBufferSourceEvent_StaleFileDeletedEventHandler IMSVidStreamBufferSourceEventDelegate )
		{
			lock(this)
			{
				if (m_aEventSinkHelpers == null)
					return;
				int iMax = m_aEventSinkHelpers.Count;
				for( int iCur = 0; iCur < iMax ; iCur++)
				{
					MSVidCtlLib.IMSVidStreamBufferSourceEvent_SinkHelper EventSinkHelper = (MSVidCtlLib.IMSVidStreamBufferSourceEvent_SinkHelper) this.m_aEventSinkHelpers[iCur];
					if( EventSinkHelper.m_StaleFileDeletedDelegate != null && EventSinkHelper.m_StaleFileDeletedDelegate.Equals(IMSVidStreamBufferSourceEventDelegate) == true)
					{
						this.m_aEventSinkHelpers.RemoveAt(iCur);
						m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
						if ( iMax <= 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null ;
							m_aEventSinkHelpers = null ;
						}
						break;
					} // if
				}  // for
			}
		}
		event MSVidCtlLib.IMSVidPlaybackEvent_EndOfMediaEventHandler_3 MSVidCtlLib.IMSVidStreamBufferSourceEvent_Event.EndOfMedia
		{
			add { this.add_EndOfMedia(value); }
			remove { this.remove_EndOfMedia(value); }
		}
		event MSVidCtlLib.IMSVidStreamBufferSourceEvent_CertificateFailureEventHandler MSVidCtlLib.IMSVidStreamBufferSourceEvent_Event.CertificateFailure
		{
			add { this.add_CertificateFailure(value); }
			remove { this.remove_CertificateFailure(value); }
		}
		event MSVidCtlLib.IMSVidStreamBufferSourceEvent_CertificateSuccessEventHandler MSVidCtlLib.IMSVidStreamBufferSourceEvent_Event.CertificateSuccess
		{
			add { this.add_CertificateSuccess(value); }
			remove { this.remove_CertificateSuccess(value); }
		}
		event MSVidCtlLib.IMSVidStreamBufferSourceEvent_RatingsBlockedEventHandler MSVidCtlLib.IMSVidStreamBufferSourceEvent_Event.RatingsBlocked
		{
			add { this.add_RatingsBlocked(value); }
			remove { this.remove_RatingsBlocked(value); }
		}
		event MSVidCtlLib.IMSVidStreamBufferSourceEvent_RatingsUnblockedEventHandler MSVidCtlLib.IMSVidStreamBufferSourceEvent_Event.RatingsUnblocked
		{
			add { this.add_RatingsUnblocked(value); }
			remove { this.remove_RatingsUnblocked(value); }
		}
		event MSVidCtlLib.IMSVidStreamBufferSourceEvent_RatingsChangedEventHandler MSVidCtlLib.IMSVidStreamBufferSourceEvent_Event.RatingsChanged
		{
			add { this.add_RatingsChanged(value); }
			remove { this.remove_RatingsChanged(value); }
		}
		event MSVidCtlLib.IMSVidStreamBufferSourceEvent_TimeHoleEventHandler MSVidCtlLib.IMSVidStreamBufferSourceEvent_Event.TimeHole
		{
			add { this.add_TimeHole(value); }
			remove { this.remove_TimeHole(value); }
		}
		event MSVidCtlLib.IMSVidStreamBufferSourceEvent_StaleDataReadEventHandler MSVidCtlLib.IMSVidStreamBufferSourceEvent_Event.StaleDataRead
		{
			add { this.add_StaleDataRead(value); }
			remove { this.remove_StaleDataRead(value); }
		}
		event MSVidCtlLib.IMSVidStreamBufferSourceEvent_ContentBecomingStaleEventHandler MSVidCtlLib.IMSVidStreamBufferSourceEvent_Event.ContentBecomingStale
		{
			add { this.add_ContentBecomingStale(value); }
			remove { this.remove_ContentBecomingStale(value); }
		}
		event MSVidCtlLib.IMSVidStreamBufferSourceEvent_StaleFileDeletedEventHandler MSVidCtlLib.IMSVidStreamBufferSourceEvent_Event.StaleFileDeleted
		{
			add { this.add_StaleFileDeleted(value); }
			remove { this.remove_StaleFileDeleted(value); }
		}
		public IMSVidStreamBufferSourceEvent_EventProvider(object container)
		{
			m_ConnectionPointContainer = (System.Runtime.InteropServices.UCOMIConnectionPointContainer) container;
		}
		public void Dispose()
		{
			Finalize();
			System.GC.SuppressFinalize(this);
		}
		// Dispose's cleanup: every sink unadvised and the connection point released.
		private void Finalize()
		{
			lock(this)
			{
				try
				{
					if (m_ConnectionPoint != null)
					{
						foreach (MSVidCtlLib.IMSVidStreamBufferSourceEvent_SinkHelper EventSinkHelper in m_aEventSinkHelpers)
							m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
						Marshal.ReleaseComObject(m_ConnectionPoint);
					}
				}
				catch (System.Exception)
				{
				}
			}
		}
		private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer = null;

		private System.Collections.ArrayList m_aEventSinkHelpers = null ;

		private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint = null ;
	} // Class IMSVidStreamBufferSourceEvent_EventProvider

	public partial class MSVidStreamBufferSourceClass
	{
		public virtual extern event IMSVidPlaybackEvent_EndOfMediaEventHandler_3 EndOfMedia;
		public virtual extern event IMSVidStreamBufferSourceEvent_CertificateFailureEventHandler CertificateFailure;
		public virtual extern event IMSVidStreamBufferSourceEvent_CertificateSuccessEventHandler CertificateSuccess;
		public virtual extern event IMSVidStreamBufferSourceEvent_RatingsBlockedEventHandler RatingsBlocked;
		public virtual extern event IMSVidStreamBufferSourceEvent_RatingsUnblockedEventHandler RatingsUnblocked;
		public virtual extern event IMSVidStreamBufferSourceEvent_RatingsChangedEventHandler RatingsChanged;
		public virtual extern event IMSVidStreamBufferSourceEvent_TimeHoleEventHandler TimeHole;
		public virtual extern event IMSVidStreamBufferSourceEvent_StaleDataReadEventHandler StaleDataRead;
		public virtual extern event IMSVidStreamBufferSourceEvent_ContentBecomingStaleEventHandler ContentBecomingStale;
		public virtual extern event IMSVidStreamBufferSourceEvent_StaleFileDeletedEventHandler StaleFileDeleted;
	}
}
