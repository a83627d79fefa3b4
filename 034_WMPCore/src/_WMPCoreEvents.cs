namespace WMPCore
{
    using System.Runtime.InteropServices;

    // The Guid is the one _WMPCoreEvents_EventProvider asks the connection point for; the code gives
    // no DispIds or parameters for the events.
    [ComImport]
    [Guid("D84CCA96-CCE2-11D2-9ECC-0000F8085981")]
    public interface _WMPCoreEvents
    {
        void DomainChange();

        void OpenPlaylistSwitch();

        void MediaError();

        void ModeChange();

        void PlaylistCollectionPlaylistSetAsDeleted();

        void MediaCollectionSearchComplete();

        void MediaCollectionSearchProgress();

        void MediaCollectionSearchFoundItem();

        void MediaCollectionContentScanProgress();

        void MediaCollectionContentScanAddedItem();

        void PlaylistCollectionPlaylistRemoved();

        void PlaylistCollectionPlaylistAdded();

        void PlaylistCollectionChange();

        void MediaCollectionAttributeStringChanged();

        void MediaCollectionAttributeStringRemoved();

        void MediaCollectionAttributeStringAdded();

        void MediaCollectionChange();

        void CurrentItemChange();

        void CurrentMediaItemAvailable();

        void MediaChange();

        void CurrentPlaylistItemAvailable();

        void CurrentPlaylistChange();

        void PlaylistChange();

        void CdromMediaChange();

        void DurationUnitChange();

        void MarkerHit();

        void PositionChange();

        void EndOfStream();

        void Warning();

        void Error();

        void Buffering();

        void Disconnect();

        void NewStream();

        void ScriptCommand();

        void StatusChange();

        void PlayStateChange();

        void OpenStateChange();
    }

    public delegate void _WMPCoreEvents_DomainChangeEventHandler();

    public delegate void _WMPCoreEvents_OpenPlaylistSwitchEventHandler();

    public delegate void _WMPCoreEvents_MediaErrorEventHandler();

    public delegate void _WMPCoreEvents_ModeChangeEventHandler();

    public delegate void _WMPCoreEvents_PlaylistCollectionPlaylistSetAsDeletedEventHandler();

    public delegate void _WMPCoreEvents_MediaCollectionSearchCompleteEventHandler();

    public delegate void _WMPCoreEvents_MediaCollectionSearchProgressEventHandler();

    public delegate void _WMPCoreEvents_MediaCollectionSearchFoundItemEventHandler();

    public delegate void _WMPCoreEvents_MediaCollectionContentScanProgressEventHandler();

    public delegate void _WMPCoreEvents_MediaCollectionContentScanAddedItemEventHandler();

    public delegate void _WMPCoreEvents_PlaylistCollectionPlaylistRemovedEventHandler();

    public delegate void _WMPCoreEvents_PlaylistCollectionPlaylistAddedEventHandler();

    public delegate void _WMPCoreEvents_PlaylistCollectionChangeEventHandler();

    public delegate void _WMPCoreEvents_MediaCollectionAttributeStringChangedEventHandler();

    public delegate void _WMPCoreEvents_MediaCollectionAttributeStringRemovedEventHandler();

    public delegate void _WMPCoreEvents_MediaCollectionAttributeStringAddedEventHandler();

    public delegate void _WMPCoreEvents_MediaCollectionChangeEventHandler();

    public delegate void _WMPCoreEvents_CurrentItemChangeEventHandler();

    public delegate void _WMPCoreEvents_CurrentMediaItemAvailableEventHandler();

    public delegate void _WMPCoreEvents_MediaChangeEventHandler();

    public delegate void _WMPCoreEvents_CurrentPlaylistItemAvailableEventHandler();

    public delegate void _WMPCoreEvents_CurrentPlaylistChangeEventHandler();

    public delegate void _WMPCoreEvents_PlaylistChangeEventHandler();

    public delegate void _WMPCoreEvents_CdromMediaChangeEventHandler();

    public delegate void _WMPCoreEvents_DurationUnitChangeEventHandler();

    public delegate void _WMPCoreEvents_MarkerHitEventHandler();

    public delegate void _WMPCoreEvents_PositionChangeEventHandler();

    public delegate void _WMPCoreEvents_EndOfStreamEventHandler();

    public delegate void _WMPCoreEvents_WarningEventHandler();

    public delegate void _WMPCoreEvents_ErrorEventHandler();

    public delegate void _WMPCoreEvents_BufferingEventHandler();

    public delegate void _WMPCoreEvents_DisconnectEventHandler();

    public delegate void _WMPCoreEvents_NewStreamEventHandler();

    public delegate void _WMPCoreEvents_ScriptCommandEventHandler();

    public delegate void _WMPCoreEvents_StatusChangeEventHandler();

    public delegate void _WMPCoreEvents_PlayStateChangeEventHandler();

    public delegate void _WMPCoreEvents_OpenStateChangeEventHandler();

    [ComEventInterface(typeof(_WMPCoreEvents), typeof(_WMPCoreEvents_EventProvider))]
    [ComVisible(false)]
    public interface _WMPCoreEvents_Event
    {
        event _WMPCoreEvents_DomainChangeEventHandler DomainChange;

        event _WMPCoreEvents_OpenPlaylistSwitchEventHandler OpenPlaylistSwitch;

        event _WMPCoreEvents_MediaErrorEventHandler MediaError;

        event _WMPCoreEvents_ModeChangeEventHandler ModeChange;

        event _WMPCoreEvents_PlaylistCollectionPlaylistSetAsDeletedEventHandler PlaylistCollectionPlaylistSetAsDeleted;

        event _WMPCoreEvents_MediaCollectionSearchCompleteEventHandler MediaCollectionSearchComplete;

        event _WMPCoreEvents_MediaCollectionSearchProgressEventHandler MediaCollectionSearchProgress;

        event _WMPCoreEvents_MediaCollectionSearchFoundItemEventHandler MediaCollectionSearchFoundItem;

        event _WMPCoreEvents_MediaCollectionContentScanProgressEventHandler MediaCollectionContentScanProgress;

        event _WMPCoreEvents_MediaCollectionContentScanAddedItemEventHandler MediaCollectionContentScanAddedItem;

        event _WMPCoreEvents_PlaylistCollectionPlaylistRemovedEventHandler PlaylistCollectionPlaylistRemoved;

        event _WMPCoreEvents_PlaylistCollectionPlaylistAddedEventHandler PlaylistCollectionPlaylistAdded;

        event _WMPCoreEvents_PlaylistCollectionChangeEventHandler PlaylistCollectionChange;

        event _WMPCoreEvents_MediaCollectionAttributeStringChangedEventHandler MediaCollectionAttributeStringChanged;

        event _WMPCoreEvents_MediaCollectionAttributeStringRemovedEventHandler MediaCollectionAttributeStringRemoved;

        event _WMPCoreEvents_MediaCollectionAttributeStringAddedEventHandler MediaCollectionAttributeStringAdded;

        event _WMPCoreEvents_MediaCollectionChangeEventHandler MediaCollectionChange;

        event _WMPCoreEvents_CurrentItemChangeEventHandler CurrentItemChange;

        event _WMPCoreEvents_CurrentMediaItemAvailableEventHandler CurrentMediaItemAvailable;

        event _WMPCoreEvents_MediaChangeEventHandler MediaChange;

        event _WMPCoreEvents_CurrentPlaylistItemAvailableEventHandler CurrentPlaylistItemAvailable;

        event _WMPCoreEvents_CurrentPlaylistChangeEventHandler CurrentPlaylistChange;

        event _WMPCoreEvents_PlaylistChangeEventHandler PlaylistChange;

        event _WMPCoreEvents_CdromMediaChangeEventHandler CdromMediaChange;

        event _WMPCoreEvents_DurationUnitChangeEventHandler DurationUnitChange;

        event _WMPCoreEvents_MarkerHitEventHandler MarkerHit;

        event _WMPCoreEvents_PositionChangeEventHandler PositionChange;

        event _WMPCoreEvents_EndOfStreamEventHandler EndOfStream;

        event _WMPCoreEvents_WarningEventHandler Warning;

        event _WMPCoreEvents_ErrorEventHandler Error;

        event _WMPCoreEvents_BufferingEventHandler Buffering;

        event _WMPCoreEvents_DisconnectEventHandler Disconnect;

        event _WMPCoreEvents_NewStreamEventHandler NewStream;

        event _WMPCoreEvents_ScriptCommandEventHandler ScriptCommand;

        event _WMPCoreEvents_StatusChangeEventHandler StatusChange;

        event _WMPCoreEvents_PlayStateChangeEventHandler PlayStateChange;

        event _WMPCoreEvents_OpenStateChangeEventHandler OpenStateChange;
    }

    [ClassInterface(ClassInterfaceType.None)]
    public sealed class _WMPCoreEvents_SinkHelper : _WMPCoreEvents
    {
        public int m_dwCookie;
        public _WMPCoreEvents_DomainChangeEventHandler m_DomainChangeDelegate;
        public _WMPCoreEvents_OpenPlaylistSwitchEventHandler m_OpenPlaylistSwitchDelegate;
        public _WMPCoreEvents_MediaErrorEventHandler m_MediaErrorDelegate;
        public _WMPCoreEvents_ModeChangeEventHandler m_ModeChangeDelegate;
        public _WMPCoreEvents_PlaylistCollectionPlaylistSetAsDeletedEventHandler m_PlaylistCollectionPlaylistSetAsDeletedDelegate;
        public _WMPCoreEvents_MediaCollectionSearchCompleteEventHandler m_MediaCollectionSearchCompleteDelegate;
        public _WMPCoreEvents_MediaCollectionSearchProgressEventHandler m_MediaCollectionSearchProgressDelegate;
        public _WMPCoreEvents_MediaCollectionSearchFoundItemEventHandler m_MediaCollectionSearchFoundItemDelegate;
        public _WMPCoreEvents_MediaCollectionContentScanProgressEventHandler m_MediaCollectionContentScanProgressDelegate;
        public _WMPCoreEvents_MediaCollectionContentScanAddedItemEventHandler m_MediaCollectionContentScanAddedItemDelegate;
        public _WMPCoreEvents_PlaylistCollectionPlaylistRemovedEventHandler m_PlaylistCollectionPlaylistRemovedDelegate;
        public _WMPCoreEvents_PlaylistCollectionPlaylistAddedEventHandler m_PlaylistCollectionPlaylistAddedDelegate;
        public _WMPCoreEvents_PlaylistCollectionChangeEventHandler m_PlaylistCollectionChangeDelegate;
        public _WMPCoreEvents_MediaCollectionAttributeStringChangedEventHandler m_MediaCollectionAttributeStringChangedDelegate;
        public _WMPCoreEvents_MediaCollectionAttributeStringRemovedEventHandler m_MediaCollectionAttributeStringRemovedDelegate;
        public _WMPCoreEvents_MediaCollectionAttributeStringAddedEventHandler m_MediaCollectionAttributeStringAddedDelegate;
        public _WMPCoreEvents_MediaCollectionChangeEventHandler m_MediaCollectionChangeDelegate;
        public _WMPCoreEvents_CurrentItemChangeEventHandler m_CurrentItemChangeDelegate;
        public _WMPCoreEvents_CurrentMediaItemAvailableEventHandler m_CurrentMediaItemAvailableDelegate;
        public _WMPCoreEvents_MediaChangeEventHandler m_MediaChangeDelegate;
        public _WMPCoreEvents_CurrentPlaylistItemAvailableEventHandler m_CurrentPlaylistItemAvailableDelegate;
        public _WMPCoreEvents_CurrentPlaylistChangeEventHandler m_CurrentPlaylistChangeDelegate;
        public _WMPCoreEvents_PlaylistChangeEventHandler m_PlaylistChangeDelegate;
        public _WMPCoreEvents_CdromMediaChangeEventHandler m_CdromMediaChangeDelegate;
        public _WMPCoreEvents_DurationUnitChangeEventHandler m_DurationUnitChangeDelegate;
        public _WMPCoreEvents_MarkerHitEventHandler m_MarkerHitDelegate;
        public _WMPCoreEvents_PositionChangeEventHandler m_PositionChangeDelegate;
        public _WMPCoreEvents_EndOfStreamEventHandler m_EndOfStreamDelegate;
        public _WMPCoreEvents_WarningEventHandler m_WarningDelegate;
        public _WMPCoreEvents_ErrorEventHandler m_ErrorDelegate;
        public _WMPCoreEvents_BufferingEventHandler m_BufferingDelegate;
        public _WMPCoreEvents_DisconnectEventHandler m_DisconnectDelegate;
        public _WMPCoreEvents_NewStreamEventHandler m_NewStreamDelegate;
        public _WMPCoreEvents_ScriptCommandEventHandler m_ScriptCommandDelegate;
        public _WMPCoreEvents_StatusChangeEventHandler m_StatusChangeDelegate;
        public _WMPCoreEvents_PlayStateChangeEventHandler m_PlayStateChangeDelegate;
        public _WMPCoreEvents_OpenStateChangeEventHandler m_OpenStateChangeDelegate;

        internal _WMPCoreEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_DomainChangeDelegate = null;
            this.m_OpenPlaylistSwitchDelegate = null;
            this.m_MediaErrorDelegate = null;
            this.m_ModeChangeDelegate = null;
            this.m_PlaylistCollectionPlaylistSetAsDeletedDelegate = null;
            this.m_MediaCollectionSearchCompleteDelegate = null;
            this.m_MediaCollectionSearchProgressDelegate = null;
            this.m_MediaCollectionSearchFoundItemDelegate = null;
            this.m_MediaCollectionContentScanProgressDelegate = null;
            this.m_MediaCollectionContentScanAddedItemDelegate = null;
            this.m_PlaylistCollectionPlaylistRemovedDelegate = null;
            this.m_PlaylistCollectionPlaylistAddedDelegate = null;
            this.m_PlaylistCollectionChangeDelegate = null;
            this.m_MediaCollectionAttributeStringChangedDelegate = null;
            this.m_MediaCollectionAttributeStringRemovedDelegate = null;
            this.m_MediaCollectionAttributeStringAddedDelegate = null;
            this.m_MediaCollectionChangeDelegate = null;
            this.m_CurrentItemChangeDelegate = null;
            this.m_CurrentMediaItemAvailableDelegate = null;
            this.m_MediaChangeDelegate = null;
            this.m_CurrentPlaylistItemAvailableDelegate = null;
            this.m_CurrentPlaylistChangeDelegate = null;
            this.m_PlaylistChangeDelegate = null;
            this.m_CdromMediaChangeDelegate = null;
            this.m_DurationUnitChangeDelegate = null;
            this.m_MarkerHitDelegate = null;
            this.m_PositionChangeDelegate = null;
            this.m_EndOfStreamDelegate = null;
            this.m_WarningDelegate = null;
            this.m_ErrorDelegate = null;
            this.m_BufferingDelegate = null;
            this.m_DisconnectDelegate = null;
            this.m_NewStreamDelegate = null;
            this.m_ScriptCommandDelegate = null;
            this.m_StatusChangeDelegate = null;
            this.m_PlayStateChangeDelegate = null;
            this.m_OpenStateChangeDelegate = null;
        }

        public void DomainChange()
        {
            if (this.m_DomainChangeDelegate != null)
            {
                this.m_DomainChangeDelegate();
            }
        }

        public void OpenPlaylistSwitch()
        {
            if (this.m_OpenPlaylistSwitchDelegate != null)
            {
                this.m_OpenPlaylistSwitchDelegate();
            }
        }

        public void MediaError()
        {
            if (this.m_MediaErrorDelegate != null)
            {
                this.m_MediaErrorDelegate();
            }
        }

        public void ModeChange()
        {
            if (this.m_ModeChangeDelegate != null)
            {
                this.m_ModeChangeDelegate();
            }
        }

        public void PlaylistCollectionPlaylistSetAsDeleted()
        {
            if (this.m_PlaylistCollectionPlaylistSetAsDeletedDelegate != null)
            {
                this.m_PlaylistCollectionPlaylistSetAsDeletedDelegate();
            }
        }

        public void MediaCollectionSearchComplete()
        {
            if (this.m_MediaCollectionSearchCompleteDelegate != null)
            {
                this.m_MediaCollectionSearchCompleteDelegate();
            }
        }

        public void MediaCollectionSearchProgress()
        {
            if (this.m_MediaCollectionSearchProgressDelegate != null)
            {
                this.m_MediaCollectionSearchProgressDelegate();
            }
        }

        public void MediaCollectionSearchFoundItem()
        {
            if (this.m_MediaCollectionSearchFoundItemDelegate != null)
            {
                this.m_MediaCollectionSearchFoundItemDelegate();
            }
        }

        public void MediaCollectionContentScanProgress()
        {
            if (this.m_MediaCollectionContentScanProgressDelegate != null)
            {
                this.m_MediaCollectionContentScanProgressDelegate();
            }
        }

        public void MediaCollectionContentScanAddedItem()
        {
            if (this.m_MediaCollectionContentScanAddedItemDelegate != null)
            {
                this.m_MediaCollectionContentScanAddedItemDelegate();
            }
        }

        public void PlaylistCollectionPlaylistRemoved()
        {
            if (this.m_PlaylistCollectionPlaylistRemovedDelegate != null)
            {
                this.m_PlaylistCollectionPlaylistRemovedDelegate();
            }
        }

        public void PlaylistCollectionPlaylistAdded()
        {
            if (this.m_PlaylistCollectionPlaylistAddedDelegate != null)
            {
                this.m_PlaylistCollectionPlaylistAddedDelegate();
            }
        }

        public void PlaylistCollectionChange()
        {
            if (this.m_PlaylistCollectionChangeDelegate != null)
            {
                this.m_PlaylistCollectionChangeDelegate();
            }
        }

        public void MediaCollectionAttributeStringChanged()
        {
            if (this.m_MediaCollectionAttributeStringChangedDelegate != null)
            {
                this.m_MediaCollectionAttributeStringChangedDelegate();
            }
        }

        public void MediaCollectionAttributeStringRemoved()
        {
            if (this.m_MediaCollectionAttributeStringRemovedDelegate != null)
            {
                this.m_MediaCollectionAttributeStringRemovedDelegate();
            }
        }

        public void MediaCollectionAttributeStringAdded()
        {
            if (this.m_MediaCollectionAttributeStringAddedDelegate != null)
            {
                this.m_MediaCollectionAttributeStringAddedDelegate();
            }
        }

        public void MediaCollectionChange()
        {
            if (this.m_MediaCollectionChangeDelegate != null)
            {
                this.m_MediaCollectionChangeDelegate();
            }
        }

        public void CurrentItemChange()
        {
            if (this.m_CurrentItemChangeDelegate != null)
            {
                this.m_CurrentItemChangeDelegate();
            }
        }

        public void CurrentMediaItemAvailable()
        {
            if (this.m_CurrentMediaItemAvailableDelegate != null)
            {
                this.m_CurrentMediaItemAvailableDelegate();
            }
        }

        public void MediaChange()
        {
            if (this.m_MediaChangeDelegate != null)
            {
                this.m_MediaChangeDelegate();
            }
        }

        public void CurrentPlaylistItemAvailable()
        {
            if (this.m_CurrentPlaylistItemAvailableDelegate != null)
            {
                this.m_CurrentPlaylistItemAvailableDelegate();
            }
        }

        public void CurrentPlaylistChange()
        {
            if (this.m_CurrentPlaylistChangeDelegate != null)
            {
                this.m_CurrentPlaylistChangeDelegate();
            }
        }

        public void PlaylistChange()
        {
            if (this.m_PlaylistChangeDelegate != null)
            {
                this.m_PlaylistChangeDelegate();
            }
        }

        public void CdromMediaChange()
        {
            if (this.m_CdromMediaChangeDelegate != null)
            {
                this.m_CdromMediaChangeDelegate();
            }
        }

        public void DurationUnitChange()
        {
            if (this.m_DurationUnitChangeDelegate != null)
            {
                this.m_DurationUnitChangeDelegate();
            }
        }

        public void MarkerHit()
        {
            if (this.m_MarkerHitDelegate != null)
            {
                this.m_MarkerHitDelegate();
            }
        }

        public void PositionChange()
        {
            if (this.m_PositionChangeDelegate != null)
            {
                this.m_PositionChangeDelegate();
            }
        }

        public void EndOfStream()
        {
            if (this.m_EndOfStreamDelegate != null)
            {
                this.m_EndOfStreamDelegate();
            }
        }

        public void Warning()
        {
            if (this.m_WarningDelegate != null)
            {
                this.m_WarningDelegate();
            }
        }

        public void Error()
        {
            if (this.m_ErrorDelegate != null)
            {
                this.m_ErrorDelegate();
            }
        }

        public void Buffering()
        {
            if (this.m_BufferingDelegate != null)
            {
                this.m_BufferingDelegate();
            }
        }

        public void Disconnect()
        {
            if (this.m_DisconnectDelegate != null)
            {
                this.m_DisconnectDelegate();
            }
        }

        public void NewStream()
        {
            if (this.m_NewStreamDelegate != null)
            {
                this.m_NewStreamDelegate();
            }
        }

        public void ScriptCommand()
        {
            if (this.m_ScriptCommandDelegate != null)
            {
                this.m_ScriptCommandDelegate();
            }
        }

        public void StatusChange()
        {
            if (this.m_StatusChangeDelegate != null)
            {
                this.m_StatusChangeDelegate();
            }
        }

        public void PlayStateChange()
        {
            if (this.m_PlayStateChangeDelegate != null)
            {
                this.m_PlayStateChangeDelegate();
            }
        }

        public void OpenStateChange()
        {
            if (this.m_OpenStateChangeDelegate != null)
            {
                this.m_OpenStateChangeDelegate();
            }
        }
    }

    internal sealed partial class _WMPCoreEvents_EventProvider
    {
        event _WMPCoreEvents_DomainChangeEventHandler _WMPCoreEvents_Event.DomainChange
        {
            add { this.add_DomainChange(value); }
            remove { this.remove_DomainChange(value); }
        }

        event _WMPCoreEvents_OpenPlaylistSwitchEventHandler _WMPCoreEvents_Event.OpenPlaylistSwitch
        {
            add { this.add_OpenPlaylistSwitch(value); }
            remove { this.remove_OpenPlaylistSwitch(value); }
        }

        event _WMPCoreEvents_MediaErrorEventHandler _WMPCoreEvents_Event.MediaError
        {
            add { this.add_MediaError(value); }
            remove { this.remove_MediaError(value); }
        }

        event _WMPCoreEvents_ModeChangeEventHandler _WMPCoreEvents_Event.ModeChange
        {
            add { this.add_ModeChange(value); }
            remove { this.remove_ModeChange(value); }
        }

        event _WMPCoreEvents_PlaylistCollectionPlaylistSetAsDeletedEventHandler _WMPCoreEvents_Event.PlaylistCollectionPlaylistSetAsDeleted
        {
            add { this.add_PlaylistCollectionPlaylistSetAsDeleted(value); }
            remove { this.remove_PlaylistCollectionPlaylistSetAsDeleted(value); }
        }

        event _WMPCoreEvents_MediaCollectionSearchCompleteEventHandler _WMPCoreEvents_Event.MediaCollectionSearchComplete
        {
            add { this.add_MediaCollectionSearchComplete(value); }
            remove { this.remove_MediaCollectionSearchComplete(value); }
        }

        event _WMPCoreEvents_MediaCollectionSearchProgressEventHandler _WMPCoreEvents_Event.MediaCollectionSearchProgress
        {
            add { this.add_MediaCollectionSearchProgress(value); }
            remove { this.remove_MediaCollectionSearchProgress(value); }
        }

        event _WMPCoreEvents_MediaCollectionSearchFoundItemEventHandler _WMPCoreEvents_Event.MediaCollectionSearchFoundItem
        {
            add { this.add_MediaCollectionSearchFoundItem(value); }
            remove { this.remove_MediaCollectionSearchFoundItem(value); }
        }

        event _WMPCoreEvents_MediaCollectionContentScanProgressEventHandler _WMPCoreEvents_Event.MediaCollectionContentScanProgress
        {
            add { this.add_MediaCollectionContentScanProgress(value); }
            remove { this.remove_MediaCollectionContentScanProgress(value); }
        }

        event _WMPCoreEvents_MediaCollectionContentScanAddedItemEventHandler _WMPCoreEvents_Event.MediaCollectionContentScanAddedItem
        {
            add { this.add_MediaCollectionContentScanAddedItem(value); }
            remove { this.remove_MediaCollectionContentScanAddedItem(value); }
        }

        event _WMPCoreEvents_PlaylistCollectionPlaylistRemovedEventHandler _WMPCoreEvents_Event.PlaylistCollectionPlaylistRemoved
        {
            add { this.add_PlaylistCollectionPlaylistRemoved(value); }
            remove { this.remove_PlaylistCollectionPlaylistRemoved(value); }
        }

        event _WMPCoreEvents_PlaylistCollectionPlaylistAddedEventHandler _WMPCoreEvents_Event.PlaylistCollectionPlaylistAdded
        {
            add { this.add_PlaylistCollectionPlaylistAdded(value); }
            remove { this.remove_PlaylistCollectionPlaylistAdded(value); }
        }

        event _WMPCoreEvents_PlaylistCollectionChangeEventHandler _WMPCoreEvents_Event.PlaylistCollectionChange
        {
            add { this.add_PlaylistCollectionChange(value); }
            remove { this.remove_PlaylistCollectionChange(value); }
        }

        event _WMPCoreEvents_MediaCollectionAttributeStringChangedEventHandler _WMPCoreEvents_Event.MediaCollectionAttributeStringChanged
        {
            add { this.add_MediaCollectionAttributeStringChanged(value); }
            remove { this.remove_MediaCollectionAttributeStringChanged(value); }
        }

        event _WMPCoreEvents_MediaCollectionAttributeStringRemovedEventHandler _WMPCoreEvents_Event.MediaCollectionAttributeStringRemoved
        {
            add { this.add_MediaCollectionAttributeStringRemoved(value); }
            remove { this.remove_MediaCollectionAttributeStringRemoved(value); }
        }

        event _WMPCoreEvents_MediaCollectionAttributeStringAddedEventHandler _WMPCoreEvents_Event.MediaCollectionAttributeStringAdded
        {
            add { this.add_MediaCollectionAttributeStringAdded(value); }
            remove { this.remove_MediaCollectionAttributeStringAdded(value); }
        }

        event _WMPCoreEvents_MediaCollectionChangeEventHandler _WMPCoreEvents_Event.MediaCollectionChange
        {
            add { this.add_MediaCollectionChange(value); }
            remove { this.remove_MediaCollectionChange(value); }
        }

        event _WMPCoreEvents_CurrentItemChangeEventHandler _WMPCoreEvents_Event.CurrentItemChange
        {
            add { this.add_CurrentItemChange(value); }
            remove { this.remove_CurrentItemChange(value); }
        }

        event _WMPCoreEvents_CurrentMediaItemAvailableEventHandler _WMPCoreEvents_Event.CurrentMediaItemAvailable
        {
            add { this.add_CurrentMediaItemAvailable(value); }
            remove { this.remove_CurrentMediaItemAvailable(value); }
        }

        event _WMPCoreEvents_MediaChangeEventHandler _WMPCoreEvents_Event.MediaChange
        {
            add { this.add_MediaChange(value); }
            remove { this.remove_MediaChange(value); }
        }

        event _WMPCoreEvents_CurrentPlaylistItemAvailableEventHandler _WMPCoreEvents_Event.CurrentPlaylistItemAvailable
        {
            add { this.add_CurrentPlaylistItemAvailable(value); }
            remove { this.remove_CurrentPlaylistItemAvailable(value); }
        }

        event _WMPCoreEvents_CurrentPlaylistChangeEventHandler _WMPCoreEvents_Event.CurrentPlaylistChange
        {
            add { this.add_CurrentPlaylistChange(value); }
            remove { this.remove_CurrentPlaylistChange(value); }
        }

        event _WMPCoreEvents_PlaylistChangeEventHandler _WMPCoreEvents_Event.PlaylistChange
        {
            add { this.add_PlaylistChange(value); }
            remove { this.remove_PlaylistChange(value); }
        }

        event _WMPCoreEvents_CdromMediaChangeEventHandler _WMPCoreEvents_Event.CdromMediaChange
        {
            add { this.add_CdromMediaChange(value); }
            remove { this.remove_CdromMediaChange(value); }
        }

        event _WMPCoreEvents_DurationUnitChangeEventHandler _WMPCoreEvents_Event.DurationUnitChange
        {
            add { this.add_DurationUnitChange(value); }
            remove { this.remove_DurationUnitChange(value); }
        }

        event _WMPCoreEvents_MarkerHitEventHandler _WMPCoreEvents_Event.MarkerHit
        {
            add { this.add_MarkerHit(value); }
            remove { this.remove_MarkerHit(value); }
        }

        event _WMPCoreEvents_PositionChangeEventHandler _WMPCoreEvents_Event.PositionChange
        {
            add { this.add_PositionChange(value); }
            remove { this.remove_PositionChange(value); }
        }

        event _WMPCoreEvents_EndOfStreamEventHandler _WMPCoreEvents_Event.EndOfStream
        {
            add { this.add_EndOfStream(value); }
            remove { this.remove_EndOfStream(value); }
        }

        event _WMPCoreEvents_WarningEventHandler _WMPCoreEvents_Event.Warning
        {
            add { this.add_Warning(value); }
            remove { this.remove_Warning(value); }
        }

        event _WMPCoreEvents_ErrorEventHandler _WMPCoreEvents_Event.Error
        {
            add { this.add_Error(value); }
            remove { this.remove_Error(value); }
        }

        event _WMPCoreEvents_BufferingEventHandler _WMPCoreEvents_Event.Buffering
        {
            add { this.add_Buffering(value); }
            remove { this.remove_Buffering(value); }
        }

        event _WMPCoreEvents_DisconnectEventHandler _WMPCoreEvents_Event.Disconnect
        {
            add { this.add_Disconnect(value); }
            remove { this.remove_Disconnect(value); }
        }

        event _WMPCoreEvents_NewStreamEventHandler _WMPCoreEvents_Event.NewStream
        {
            add { this.add_NewStream(value); }
            remove { this.remove_NewStream(value); }
        }

        event _WMPCoreEvents_ScriptCommandEventHandler _WMPCoreEvents_Event.ScriptCommand
        {
            add { this.add_ScriptCommand(value); }
            remove { this.remove_ScriptCommand(value); }
        }

        event _WMPCoreEvents_StatusChangeEventHandler _WMPCoreEvents_Event.StatusChange
        {
            add { this.add_StatusChange(value); }
            remove { this.remove_StatusChange(value); }
        }

        event _WMPCoreEvents_PlayStateChangeEventHandler _WMPCoreEvents_Event.PlayStateChange
        {
            add { this.add_PlayStateChange(value); }
            remove { this.remove_PlayStateChange(value); }
        }

        event _WMPCoreEvents_OpenStateChangeEventHandler _WMPCoreEvents_Event.OpenStateChange
        {
            add { this.add_OpenStateChange(value); }
            remove { this.remove_OpenStateChange(value); }
        }
    }
}
