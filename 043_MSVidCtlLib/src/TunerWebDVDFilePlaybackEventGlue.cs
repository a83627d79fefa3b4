/*
 * Bridges COM connection-point events to .NET delegates for a tuner event interface and a file
 * playback event interface, and defines a sink type for a DVD event interface. Each event provider
 * wraps the connection-point container passed to its constructor. On the first add, the provider
 * looks up the connection point by interface GUID. Each added delegate then gets its own sink
 * object, which is advised on that point and kept in a list with the cookie Advise returned.
 * Removing a handler unadvises the first sink with an equal delegate, and removing the last one
 * releases the connection point so the next add starts over.
 */
namespace MSVidCtlLib
{
using System;
using System.Resources;
using System.Runtime.InteropServices;
using System.Collections;
    /// <summary>
    /// ClassInterfaceType.None exposes only the implemented event interface to COM. One instance is
    /// created per added handler and holds that handler plus its Advise cookie.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
	public sealed class IMSVidTunerEvent_SinkHelper: MSVidCtlLib.IMSVidTunerEvent
	{
		/// <summary>
		/// Set by the provider's add method after Advise; while null, incoming tuner events are
		/// ignored.
		/// </summary>
		public MSVidCtlLib.IMSVidTunerEvent_TuneChangedEventHandler_2 m_TuneChangedDelegate ;
		/// <summary>
		/// Cookie returned by Advise; Unadvise needs it to detach exactly this sink and no other.
		/// </summary>
		public int m_dwCookie;


		/// <summary>
		/// Forwards the tuner object unchanged to the delegate; with no delegate the call returns
		/// without effect.
		/// </summary>
		public void TuneChanged( MSVidCtlLib.MSVidBDATunerDevice phTuner)
		{
			if (m_TuneChangedDelegate != null)
				m_TuneChangedDelegate(phTuner );
			return ;
		}
		/// <summary>
		/// Internal, so sinks are created inside this assembly, here by the provider's add method,
		/// which fills both fields afterwards.
		/// </summary>
		internal IMSVidTunerEvent_SinkHelper()
		{
			m_dwCookie = 0;

			m_TuneChangedDelegate = null;
		}	

	} // Class IMSVidTunerEvent_SinkHelper
	sealed partial class IMSVidTunerEvent_EventProvider:  MSVidCtlLib.IMSVidTunerEvent_Event , System.IDisposable
	{
		/// <summary>
		/// Looks up the tuner event connection point identified by the GUID below and starts an
		/// empty sink list. Add calls it under the lock whenever m_ConnectionPoint is null, which
		/// is true before the first add and again after the last handler is removed.
		/// </summary>
		void Init()
		{
			System.Runtime.InteropServices.UCOMIConnectionPoint ifc = null ;
			System.Guid g = new System.Guid(unchecked((int)0x1c15d485), unchecked((short)0x911d), unchecked((short)0x11D2), unchecked((byte)0xb6), unchecked((byte)0x32), unchecked((byte)0x00), unchecked((byte)0xc0), unchecked((byte)0x4f), unchecked((byte)0x79), unchecked((byte)0x49), unchecked((byte)0x8e));
			m_ConnectionPointContainer.FindConnectionPoint(ref g,out ifc );
			m_ConnectionPoint = ifc;
			m_aEventSinkHelpers = new System.Collections.ArrayList();
		}

		/// <summary>
		/// Every call advises a new sink, even for a delegate already added. Adding the same
		/// delegate twice gives two sinks, so each event is delivered twice and two removes are
		/// needed.
		/// </summary>
		public void add_TuneChanged(MSVidCtlLib.IMSVidTunerEvent_TuneChangedEventHandler_2 TunerEventDelegate )
		{
			// Serializes add and remove so the lazy Init, the sink list and the connection point
			// change together.
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();
				int dwCookie = 0;
				MSVidCtlLib.IMSVidTunerEvent_SinkHelper EventSinkHelper = new MSVidCtlLib.IMSVidTunerEvent_SinkHelper();
				m_ConnectionPoint.Advise(EventSinkHelper,out dwCookie );
				EventSinkHelper.m_dwCookie = dwCookie;
				// The delegate is assigned only after Advise, so an event arriving between the two
				// steps finds a null delegate and is dropped.
				EventSinkHelper.m_TuneChangedDelegate= TunerEventDelegate;
				m_aEventSinkHelpers.Add(EventSinkHelper);
			}
		}
		/// <summary>
		/// Detaches only the first sink whose delegate equals the argument. A delegate never added,
		/// or a null argument, matches nothing and changes nothing.
		/// </summary>
		public void remove_TuneChanged(MSVidCtlLib.IMSVidTunerEvent_TuneChangedEventHandler_2 TunerEventDelegate )
		{
			lock(this)
			{
				// The list is null before any add and after the last removal, so remove is then a
				// no-op.
				if (m_aEventSinkHelpers == null)
					return;
				// iMax is the count before removal, so iMax <= 1 means the list has just become
				// empty. The loop breaks right after RemoveAt, so the shifted indexes are never
				// read.
				int iMax = m_aEventSinkHelpers.Count;
				for( int iCur = 0; iCur < iMax ; iCur++)
				{
					MSVidCtlLib.IMSVidTunerEvent_SinkHelper EventSinkHelper = (MSVidCtlLib.IMSVidTunerEvent_SinkHelper) this.m_aEventSinkHelpers[iCur];
					if( EventSinkHelper.m_TuneChangedDelegate != null && EventSinkHelper.m_TuneChangedDelegate.Equals(TunerEventDelegate) == true)
					{
						this.m_aEventSinkHelpers.RemoveAt(iCur);
						m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
						if ( iMax <= 1)
						{
							// Returns the provider to its pre-Init state, while the container is
							// kept so a later add can call Init again. With two sinks, the first
							// remove sees iMax 2 and keeps the connection point; the second sees
							// iMax 1 and releases it.
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null ;
							m_aEventSinkHelpers = null ;
						}
						break;
					} // if
				}  // for
			}
		}
		/// <summary>
		/// The argument must implement UCOMIConnectionPointContainer, or this cast throws
		/// InvalidCastException. No connection point is looked up until the first add.
		/// </summary>
		public IMSVidTunerEvent_EventProvider(object container)
		{
			m_ConnectionPointContainer = (System.Runtime.InteropServices.UCOMIConnectionPointContainer) container;
		}
		/// <summary>
		/// Calls Finalize directly, then tells the garbage collector not to call it again for this
		/// object.
		/// </summary>
		public void Dispose()
		{
			Finalize();
			System.GC.SuppressFinalize(this);
		}
		/// <summary>
		/// Set once by the constructor; Init queries it each time a connection point is needed.
		/// </summary>
		private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer = null;

		/// <summary>
		/// One sink per added handler, in the order added; remove searches it front to back.
		/// </summary>
		private System.Collections.ArrayList m_aEventSinkHelpers = null ;

		/// <summary>
		/// Null until the first add and again after the last remove; add uses this to decide
		/// whether to call Init.
		/// </summary>
		private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint = null ;
	} // Class IMSVidTunerEvent_EventProvider
    /// <summary>
    /// Each method forwards its arguments unchanged to the matching delegate field and does nothing
    /// when that field is null. Unlike the tuner sink, one instance can hold handlers for many
    /// events at once.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
	public sealed class IMSVidWebDVDEvent_SinkHelper: MSVidCtlLib.IMSVidWebDVDEvent
	{
		public MSVidCtlLib.IMSVidWebDVDEvent_ChangeVideoPresModeEventHandler m_ChangeVideoPresModeDelegate ;
		public MSVidCtlLib.IMSVidWebDVDEvent_ChangeKaraokePresModeEventHandler m_ChangeKaraokePresModeDelegate ;
		public MSVidCtlLib.IMSVidWebDVDEvent_PlayPrevChapterEventHandler m_PlayPrevChapterDelegate ;
		public MSVidCtlLib.IMSVidWebDVDEvent_PlayTitleEventHandler m_PlayTitleDelegate ;
		public MSVidCtlLib.IMSVidWebDVDEvent_ReturnFromSubmenuEventHandler m_ReturnFromSubmenuDelegate ;
		public MSVidCtlLib.IMSVidWebDVDEvent_StopEventHandler m_StopDelegate ;
		public MSVidCtlLib.IMSVidWebDVDEvent_PlayNextChapterEventHandler m_PlayNextChapterDelegate ;
		public MSVidCtlLib.IMSVidWebDVDEvent_ReplayChapterEventHandler m_ReplayChapterDelegate ;
		public MSVidCtlLib.IMSVidWebDVDEvent_PlayChapterEventHandler m_PlayChapterDelegate ;
		public MSVidCtlLib.IMSVidWebDVDEvent_PlayChapterInTitleEventHandler m_PlayChapterInTitleDelegate ;
		public MSVidCtlLib.IMSVidWebDVDEvent_PlayAtTimeEventHandler m_PlayAtTimeDelegate ;
		public MSVidCtlLib.IMSVidWebDVDEvent_PlayAtTimeInTitleEventHandler m_PlayAtTimeInTitleDelegate ;
		public MSVidCtlLib.IMSVidWebDVDEvent_ChangeCurrentAngleEventHandler m_ChangeCurrentAngleDelegate ;
		public MSVidCtlLib.IMSVidWebDVDEvent_ChangeCurrentSubpictureStreamEventHandler m_ChangeCurrentSubpictureStreamDelegate ;
		public MSVidCtlLib.IMSVidWebDVDEvent_ChangeCurrentAudioStreamEventHandler m_ChangeCurrentAudioStreamDelegate ;
		public MSVidCtlLib.IMSVidWebDVDEvent_PauseOnEventHandler m_PauseOnDelegate ;
		public MSVidCtlLib.IMSVidWebDVDEvent_StillOffEventHandler m_StillOffDelegate ;
		public MSVidCtlLib.IMSVidWebDVDEvent_SelectOrActivateButtonEventHandler m_SelectOrActivateButtonDelegate ;
		public MSVidCtlLib.IMSVidWebDVDEvent_ResumeEventHandler m_ResumeDelegate ;
		public MSVidCtlLib.IMSVidWebDVDEvent_ShowMenuEventHandler m_ShowMenuDelegate ;
		public MSVidCtlLib.IMSVidWebDVDEvent_PlayBackwardsEventHandler m_PlayBackwardsDelegate ;
		public MSVidCtlLib.IMSVidWebDVDEvent_PlayForwardsEventHandler m_PlayForwardsDelegate ;
		public MSVidCtlLib.IMSVidWebDVDEvent_DVDNotifyEventHandler m_DVDNotifyDelegate ;
		/// <summary>
		/// End-of-media calls arrive on this sink too, typed with a playback event delegate rather
		/// than a DVD one.
		/// </summary>
		public MSVidCtlLib.IMSVidPlaybackEvent_EndOfMediaEventHandler_2 m_EndOfMediaDelegate ;
		/// <summary>
		/// Advise cookie, kept for Unadvise as in the tuner sink.
		/// </summary>
		public int m_dwCookie;


		public void ChangeVideoPresMode( System.Boolean fEnable)
		{
			if (m_ChangeVideoPresModeDelegate != null)
				m_ChangeVideoPresModeDelegate(fEnable );
			return ;
		}
		public void ChangeKaraokePresMode( System.Boolean fEnable)
		{
			if (m_ChangeKaraokePresModeDelegate != null)
				m_ChangeKaraokePresModeDelegate(fEnable );
			return ;
		}
		public void PlayPrevChapter( System.Boolean fEnable)
		{
			if (m_PlayPrevChapterDelegate != null)
				m_PlayPrevChapterDelegate(fEnable );
			return ;
		}
		public void PlayTitle( System.Boolean fEnable)
		{
			if (m_PlayTitleDelegate != null)
				m_PlayTitleDelegate(fEnable );
			return ;
		}
		public void ReturnFromSubmenu( System.Boolean fEnable)
		{
			if (m_ReturnFromSubmenuDelegate != null)
				m_ReturnFromSubmenuDelegate(fEnable );
			return ;
		}
		public void Stop( System.Boolean fEnable)
		{
			if (m_StopDelegate != null)
				m_StopDelegate(fEnable );
			return ;
		}
		public void PlayNextChapter( System.Boolean fEnable)
		{
			if (m_PlayNextChapterDelegate != null)
				m_PlayNextChapterDelegate(fEnable );
			return ;
		}
		public void ReplayChapter( System.Boolean fEnable)
		{
			if (m_ReplayChapterDelegate != null)
				m_ReplayChapterDelegate(fEnable );
			return ;
		}
		public void PlayChapter( System.Boolean fEnable)
		{
			if (m_PlayChapterDelegate != null)
				m_PlayChapterDelegate(fEnable );
			return ;
		}
		public void PlayChapterInTitle( System.Boolean fEnable)
		{
			if (m_PlayChapterInTitleDelegate != null)
				m_PlayChapterInTitleDelegate(fEnable );
			return ;
		}
		public void PlayAtTime( System.Boolean fEnable)
		{
			if (m_PlayAtTimeDelegate != null)
				m_PlayAtTimeDelegate(fEnable );
			return ;
		}
		public void PlayAtTimeInTitle( System.Boolean fEnable)
		{
			if (m_PlayAtTimeInTitleDelegate != null)
				m_PlayAtTimeInTitleDelegate(fEnable );
			return ;
		}
		public void ChangeCurrentAngle( System.Boolean fEnable)
		{
			if (m_ChangeCurrentAngleDelegate != null)
				m_ChangeCurrentAngleDelegate(fEnable );
			return ;
		}
		public void ChangeCurrentSubpictureStream( System.Boolean fEnable)
		{
			if (m_ChangeCurrentSubpictureStreamDelegate != null)
				m_ChangeCurrentSubpictureStreamDelegate(fEnable );
			return ;
		}
		public void ChangeCurrentAudioStream( System.Boolean fEnable)
		{
			if (m_ChangeCurrentAudioStreamDelegate != null)
				m_ChangeCurrentAudioStreamDelegate(fEnable );
			return ;
		}
		public void PauseOn( System.Boolean fEnable)
		{
			if (m_PauseOnDelegate != null)
				m_PauseOnDelegate(fEnable );
			return ;
		}
		public void StillOff( System.Boolean fEnable)
		{
			if (m_StillOffDelegate != null)
				m_StillOffDelegate(fEnable );
			return ;
		}
		public void SelectOrActivateButton( System.Boolean fEnable)
		{
			if (m_SelectOrActivateButtonDelegate != null)
				m_SelectOrActivateButtonDelegate(fEnable );
			return ;
		}
		public void Resume( System.Boolean fEnable)
		{
			if (m_ResumeDelegate != null)
				m_ResumeDelegate(fEnable );
			return ;
		}
		/// <summary>
		/// Passes the menu ID alongside the flag, unlike the flag-only handlers above.
		/// </summary>
		public void ShowMenu( MSVidCtlLib.DVDMenuIDConstants MenuID,  System.Boolean fEnable)
		{
			if (m_ShowMenuDelegate != null)
				m_ShowMenuDelegate(MenuID, fEnable );
			return ;
		}
		public void PlayBackwards( System.Boolean fEnable)
		{
			if (m_PlayBackwardsDelegate != null)
				m_PlayBackwardsDelegate(fEnable );
			return ;
		}
		public void PlayForwards( System.Boolean fEnable)
		{
			if (m_PlayForwardsDelegate != null)
				m_PlayForwardsDelegate(fEnable );
			return ;
		}
		/// <summary>
		/// The notification code and both untyped parameters reach the delegate without being
		/// inspected or converted.
		/// </summary>
		public void DVDNotify( int nNotify,  object Param1,  object Param2)
		{
			if (m_DVDNotifyDelegate != null)
				m_DVDNotifyDelegate(nNotify, Param1, Param2 );
			return ;
		}
		public void EndOfMedia( MSVidCtlLib.MSVidVideoPlaybackDevice phVideo)
		{
			if (m_EndOfMediaDelegate != null)
				m_EndOfMediaDelegate(phVideo );
			return ;
		}
		/// <summary>
		/// Every delegate starts null, so each incoming call is ignored until its field is set.
		/// </summary>
		internal IMSVidWebDVDEvent_SinkHelper()
		{
			m_dwCookie = 0;

			m_ChangeVideoPresModeDelegate = null;

			m_ChangeKaraokePresModeDelegate = null;

			m_PlayPrevChapterDelegate = null;

			m_PlayTitleDelegate = null;

			m_ReturnFromSubmenuDelegate = null;

			m_StopDelegate = null;

			m_PlayNextChapterDelegate = null;

			m_ReplayChapterDelegate = null;

			m_PlayChapterDelegate = null;

			m_PlayChapterInTitleDelegate = null;

			m_PlayAtTimeDelegate = null;

			m_PlayAtTimeInTitleDelegate = null;

			m_ChangeCurrentAngleDelegate = null;

			m_ChangeCurrentSubpictureStreamDelegate = null;

			m_ChangeCurrentAudioStreamDelegate = null;

			m_PauseOnDelegate = null;

			m_StillOffDelegate = null;

			m_SelectOrActivateButtonDelegate = null;

			m_ResumeDelegate = null;

			m_ShowMenuDelegate = null;

			m_PlayBackwardsDelegate = null;

			m_PlayForwardsDelegate = null;

			m_DVDNotifyDelegate = null;

			m_EndOfMediaDelegate = null;
		}	

	} // Class IMSVidWebDVDEvent_SinkHelper
	sealed partial class IMSVidFilePlaybackEvent_EventProvider:  MSVidCtlLib.IMSVidFilePlaybackEvent_Event , System.IDisposable
	{
		/// <summary>
		/// Same lazy lookup as the tuner provider's Init, but for the file playback event
		/// interface's GUID.
		/// </summary>
		void Init()
		{
			System.Runtime.InteropServices.UCOMIConnectionPoint ifc = null ;
			System.Guid g = new System.Guid(unchecked((int)0x37b0353a), unchecked((short)0xa4c8), unchecked((short)0x11D2), unchecked((byte)0xb6), unchecked((byte)0x34), unchecked((byte)0x00), unchecked((byte)0xc0), unchecked((byte)0x4f), unchecked((byte)0x79), unchecked((byte)0x49), unchecked((byte)0x8e));
			m_ConnectionPointContainer.FindConnectionPoint(ref g,out ifc );
			m_ConnectionPoint = ifc;
			m_aEventSinkHelpers = new System.Collections.ArrayList();
		}

		/// <summary>
		/// Follows the tuner add: a new file playback sink per call, advised first and then given
		/// the delegate.
		/// </summary>
		public void add_EndOfMedia(MSVidCtlLib.IMSVidPlaybackEvent_EndOfMediaEventHandler PlaybackEventDelegate )
		{
			lock(this)
			{
				if(m_ConnectionPoint == null)
					Init();
				int dwCookie = 0;
				MSVidCtlLib.IMSVidFilePlaybackEvent_SinkHelper EventSinkHelper = new MSVidCtlLib.IMSVidFilePlaybackEvent_SinkHelper();
				m_ConnectionPoint.Advise(EventSinkHelper,out dwCookie );
				EventSinkHelper.m_dwCookie = dwCookie;
				EventSinkHelper.m_EndOfMediaDelegate= PlaybackEventDelegate;
				m_aEventSinkHelpers.Add(EventSinkHelper);
			}
		}
		/// <summary>
		/// First-match removal as in the tuner provider; an unknown delegate leaves the list and
		/// connection point untouched.
		/// </summary>
		public void remove_EndOfMedia(MSVidCtlLib.IMSVidPlaybackEvent_EndOfMediaEventHandler PlaybackEventDelegate )
		{
			lock(this)
			{
				if (m_aEventSinkHelpers == null)
					return;
				int iMax = m_aEventSinkHelpers.Count;
				for( int iCur = 0; iCur < iMax ; iCur++)
				{
					MSVidCtlLib.IMSVidFilePlaybackEvent_SinkHelper EventSinkHelper = (MSVidCtlLib.IMSVidFilePlaybackEvent_SinkHelper) this.m_aEventSinkHelpers[iCur];
					if( EventSinkHelper.m_EndOfMediaDelegate != null && EventSinkHelper.m_EndOfMediaDelegate.Equals(PlaybackEventDelegate) == true)
					{
						this.m_aEventSinkHelpers.RemoveAt(iCur);
						m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
						// A count of one before removal means no sinks remain, so the connection
						// point is released and both fields are reset for a later Init.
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
		/// <summary>
		/// Casts the container once; a wrong type fails here rather than on the first add.
		/// </summary>
		public IMSVidFilePlaybackEvent_EventProvider(object container)
		{
			m_ConnectionPointContainer = (System.Runtime.InteropServices.UCOMIConnectionPointContainer) container;
		}
		/// <summary>
		/// Calls Finalize directly and then suppresses the garbage collector's call to it.
		/// </summary>
		public void Dispose()
		{
			Finalize();
			System.GC.SuppressFinalize(this);
		}
		private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer = null;

		/// <summary>
		/// Sinks in add order; null whenever no handler is attached.
		/// </summary>
		private System.Collections.ArrayList m_aEventSinkHelpers = null ;

		private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint = null ;
	} // Class IMSVidFilePlaybackEvent_EventProvider
}
