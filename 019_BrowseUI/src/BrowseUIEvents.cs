namespace BrowseUI
{
    using System;
    using System.Runtime.InteropServices;
    using System.Threading;

    [ComEventInterface(typeof(IMediaHost), typeof(IMediaHost_EventProvider))]
    [ComVisible(false)]
    public interface IMediaHost_Event
    {
        event IMediaHost_removeProxyEventHandler removeProxy;

        event IMediaHost_addProxyEventHandler addProxy;

        // MediaBehaviorClass also has IMediaBehavior's method playURL, so this event takes the
        // interface's name as its prefix.
        event IMediaHost_playURLEventHandler IMediaHost_Event_playURL;

        event IMediaHost_getMediaPlayerEventHandler getMediaPlayer;
    }

    internal sealed partial class IMediaHost_EventProvider
    {
        event IMediaHost_removeProxyEventHandler IMediaHost_Event.removeProxy
        {
            add { this.add_removeProxy(value); }
            remove { this.remove_removeProxy(value); }
        }

        event IMediaHost_addProxyEventHandler IMediaHost_Event.addProxy
        {
            add { this.add_addProxy(value); }
            remove { this.remove_addProxy(value); }
        }

        event IMediaHost_playURLEventHandler IMediaHost_Event.IMediaHost_Event_playURL
        {
            add { this.add_playURL(value); }
            remove { this.remove_playURL(value); }
        }

        event IMediaHost_getMediaPlayerEventHandler IMediaHost_Event.getMediaPlayer
        {
            add { this.add_getMediaPlayer(value); }
            remove { this.remove_getMediaPlayer(value); }
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (IMediaHost_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    [ComEventInterface(typeof(_mbEvents), typeof(_mbEvents_EventProvider))]
    [ComVisible(false)]
    public interface _mbEvents_Event
    {
        event _mbEvents_OnHideEventHandler OnHide;

        event _mbEvents_OnShowEventHandler OnShow;

        event _mbEvents_OnPlayStateChangeEventHandler OnPlayStateChange;

        event _mbEvents_OnOpenStateChangeEventHandler OnOpenStateChange;
    }

    internal sealed partial class _mbEvents_EventProvider
    {
        event _mbEvents_OnHideEventHandler _mbEvents_Event.OnHide
        {
            add { this.add_OnHide(value); }
            remove { this.remove_OnHide(value); }
        }

        event _mbEvents_OnShowEventHandler _mbEvents_Event.OnShow
        {
            add { this.add_OnShow(value); }
            remove { this.remove_OnShow(value); }
        }

        event _mbEvents_OnPlayStateChangeEventHandler _mbEvents_Event.OnPlayStateChange
        {
            add { this.add_OnPlayStateChange(value); }
            remove { this.remove_OnPlayStateChange(value); }
        }

        event _mbEvents_OnOpenStateChangeEventHandler _mbEvents_Event.OnOpenStateChange
        {
            add { this.add_OnOpenStateChange(value); }
            remove { this.remove_OnOpenStateChange(value); }
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_mbEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    // The coclass interfaces carry the Guid of their coclass's default interface.
    [ComImport]
    [CoClass(typeof(MediaBehaviorClass))]
    [Guid("BB24BBE0-1EEC-422B-A397-EDBC31FB3A56")]
    public interface MediaBehavior : IMediaBehavior, _mbEvents_Event
    {
    }

    [ComImport]
    [CoClass(typeof(MediaItemClass))]
    [Guid("BB24BBE1-1EEC-422B-A397-EDBC31FB3A56")]
    public interface MediaItem : IMediaItem
    {
    }

    [ComImport]
    [CoClass(typeof(playlistInfoClass))]
    [Guid("BB24BBE2-1EEC-422B-A397-EDBC31FB3A56")]
    public interface playlistInfo : IPlaylistInfo
    {
    }

    public partial class MediaBehaviorClass
    {
        public virtual extern event _mbEvents_OnHideEventHandler OnHide;

        public virtual extern event _mbEvents_OnShowEventHandler OnShow;

        public virtual extern event _mbEvents_OnPlayStateChangeEventHandler OnPlayStateChange;

        public virtual extern event _mbEvents_OnOpenStateChangeEventHandler OnOpenStateChange;

        public virtual extern event IMediaHost_removeProxyEventHandler removeProxy;

        public virtual extern event IMediaHost_addProxyEventHandler addProxy;

        public virtual extern event IMediaHost_playURLEventHandler IMediaHost_Event_playURL;

        public virtual extern event IMediaHost_getMediaPlayerEventHandler getMediaPlayer;
    }
}
