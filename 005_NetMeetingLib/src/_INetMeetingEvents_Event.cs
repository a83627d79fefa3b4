namespace NetMeetingLib
{
    using System;
    using System.Collections;
    using System.Runtime.InteropServices;
    using System.Threading;

    [ComEventInterface(typeof(_INetMeetingEvents), typeof(_INetMeetingEvents_EventProvider))]
    [ComVisible(false)]
    public interface _INetMeetingEvents_Event
    {
        event _INetMeetingEvents_ConferenceStartedEventHandler ConferenceStarted;

        event _INetMeetingEvents_ConferenceEndedEventHandler ConferenceEnded;
    }

    // The coclass interface takes the Guid of its class's default interface, INetMeeting.
    [ComImport]
    [Guid("5572984E-7A76-11D2-9334-0000F875AE17")]
    [CoClass(typeof(NetMeetingClass))]
    public interface NetMeeting : INetMeeting, _INetMeetingEvents_Event
    {
    }

    internal sealed class _INetMeetingEvents_EventProvider : _INetMeetingEvents_Event, IDisposable
    {
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        private UCOMIConnectionPoint m_ConnectionPoint;
        private ArrayList m_aEventSinkHelpers;

        public _INetMeetingEvents_EventProvider(object container)
        {
            this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer) container;
        }

        public event _INetMeetingEvents_ConferenceStartedEventHandler ConferenceStarted
        {
            add { this.Add(new _INetMeetingEvents_SinkHelper { m_ConferenceStartedDelegate = value }); }
            remove { this.Remove(helper => (helper.m_ConferenceStartedDelegate != null) && helper.m_ConferenceStartedDelegate.Equals(value)); }
        }

        public event _INetMeetingEvents_ConferenceEndedEventHandler ConferenceEnded
        {
            add { this.Add(new _INetMeetingEvents_SinkHelper { m_ConferenceEndedDelegate = value }); }
            remove { this.Remove(helper => (helper.m_ConferenceEndedDelegate != null) && helper.m_ConferenceEndedDelegate.Equals(value)); }
        }

        private void Init()
        {
            UCOMIConnectionPoint connectionPoint = null;
            Guid eventsGuid = new Guid(new byte[] { 44,175,155,62,121,122,210,17,147,52,0,0,248,117,174,23 });
            this.m_ConnectionPointContainer.FindConnectionPoint(ref eventsGuid, out connectionPoint);
            this.m_ConnectionPoint = connectionPoint;
            this.m_aEventSinkHelpers = new ArrayList();
        }

        // Advises a new sink that carries one handler; the cookie is kept for its Unadvise.
        private void Add(_INetMeetingEvents_SinkHelper helper)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        // Unadvises the first sink that holds the handler; the last one releases the connection point.
        private void Remove(Predicate<_INetMeetingEvents_SinkHelper> holdsHandler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    _INetMeetingEvents_SinkHelper helper = (_INetMeetingEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if (holdsHandler(helper))
                    {
                        this.m_aEventSinkHelpers.RemoveAt(index);
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (count <= 1)
                        {
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void Dispose()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_INetMeetingEvents_SinkHelper helper in this.m_aEventSinkHelpers)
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
}
