namespace Messenger
{
    using System;
    using System.Collections;
    using System.Runtime.InteropServices;
    using System.Threading;

    internal sealed class DMsgrObjectEvents_EventProvider : DMsgrObjectEvents_Event, IDisposable
    {
        private UCOMIConnectionPoint m_ConnectionPoint;
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        private ArrayList m_aEventSinkHelpers;

        public DMsgrObjectEvents_EventProvider(object container)
        {
            this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer) container;
        }

        private void Init()
        {
            UCOMIConnectionPoint pCP = null;
            Guid iIDEventsGuid = new Guid(new byte[]
            {
                0x52, 0xB4, 0x8C, 0x21, 0xB6, 0x20, 0xD2, 0x11,
                0x8E, 0x17, 0x00, 0x00, 0xF8, 0x03, 0xA4, 0x46
            });
            this.m_ConnectionPointContainer.FindConnectionPoint(ref iIDEventsGuid, out pCP);
            this.m_ConnectionPoint = pCP;
            this.m_aEventSinkHelpers = new ArrayList();
        }

        public void add_OnLogonResult(DMsgrObjectEvents_OnLogonResultEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                DMsgrObjectEvents_SinkHelper helper = new DMsgrObjectEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnLogonResultDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_OnLogonResult(DMsgrObjectEvents_OnLogonResultEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    DMsgrObjectEvents_SinkHelper helper = (DMsgrObjectEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if ((helper.m_OnLogonResultDelegate != null) && helper.m_OnLogonResultDelegate.Equals(handler))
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

        event DMsgrObjectEvents_OnLogonResultEventHandler DMsgrObjectEvents_Event.OnLogonResult
        {
            add { this.add_OnLogonResult(value); }
            remove { this.remove_OnLogonResult(value); }
        }

        public void add_OnLogoff(DMsgrObjectEvents_OnLogoffEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                DMsgrObjectEvents_SinkHelper helper = new DMsgrObjectEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnLogoffDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_OnLogoff(DMsgrObjectEvents_OnLogoffEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    DMsgrObjectEvents_SinkHelper helper = (DMsgrObjectEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if ((helper.m_OnLogoffDelegate != null) && helper.m_OnLogoffDelegate.Equals(handler))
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

        event DMsgrObjectEvents_OnLogoffEventHandler DMsgrObjectEvents_Event.OnLogoff
        {
            add { this.add_OnLogoff(value); }
            remove { this.remove_OnLogoff(value); }
        }

        public void add_OnServiceLogoff(DMsgrObjectEvents_OnServiceLogoffEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                DMsgrObjectEvents_SinkHelper helper = new DMsgrObjectEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnServiceLogoffDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_OnServiceLogoff(DMsgrObjectEvents_OnServiceLogoffEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    DMsgrObjectEvents_SinkHelper helper = (DMsgrObjectEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if ((helper.m_OnServiceLogoffDelegate != null) && helper.m_OnServiceLogoffDelegate.Equals(handler))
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

        event DMsgrObjectEvents_OnServiceLogoffEventHandler DMsgrObjectEvents_Event.OnServiceLogoff
        {
            add { this.add_OnServiceLogoff(value); }
            remove { this.remove_OnServiceLogoff(value); }
        }

        public void add_OnListAddResult(DMsgrObjectEvents_OnListAddResultEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                DMsgrObjectEvents_SinkHelper helper = new DMsgrObjectEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnListAddResultDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_OnListAddResult(DMsgrObjectEvents_OnListAddResultEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    DMsgrObjectEvents_SinkHelper helper = (DMsgrObjectEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if ((helper.m_OnListAddResultDelegate != null) && helper.m_OnListAddResultDelegate.Equals(handler))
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

        event DMsgrObjectEvents_OnListAddResultEventHandler DMsgrObjectEvents_Event.OnListAddResult
        {
            add { this.add_OnListAddResult(value); }
            remove { this.remove_OnListAddResult(value); }
        }

        public void add_OnListRemoveResult(DMsgrObjectEvents_OnListRemoveResultEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                DMsgrObjectEvents_SinkHelper helper = new DMsgrObjectEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnListRemoveResultDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_OnListRemoveResult(DMsgrObjectEvents_OnListRemoveResultEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    DMsgrObjectEvents_SinkHelper helper = (DMsgrObjectEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if ((helper.m_OnListRemoveResultDelegate != null) && helper.m_OnListRemoveResultDelegate.Equals(handler))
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

        event DMsgrObjectEvents_OnListRemoveResultEventHandler DMsgrObjectEvents_Event.OnListRemoveResult
        {
            add { this.add_OnListRemoveResult(value); }
            remove { this.remove_OnListRemoveResult(value); }
        }

        public void add_OnMessagePrivacyChangeResult(DMsgrObjectEvents_OnMessagePrivacyChangeResultEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                DMsgrObjectEvents_SinkHelper helper = new DMsgrObjectEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnMessagePrivacyChangeResultDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_OnMessagePrivacyChangeResult(DMsgrObjectEvents_OnMessagePrivacyChangeResultEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    DMsgrObjectEvents_SinkHelper helper = (DMsgrObjectEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if ((helper.m_OnMessagePrivacyChangeResultDelegate != null) && helper.m_OnMessagePrivacyChangeResultDelegate.Equals(handler))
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

        event DMsgrObjectEvents_OnMessagePrivacyChangeResultEventHandler DMsgrObjectEvents_Event.OnMessagePrivacyChangeResult
        {
            add { this.add_OnMessagePrivacyChangeResult(value); }
            remove { this.remove_OnMessagePrivacyChangeResult(value); }
        }

        public void add_OnPromptChangeResult(DMsgrObjectEvents_OnPromptChangeResultEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                DMsgrObjectEvents_SinkHelper helper = new DMsgrObjectEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnPromptChangeResultDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_OnPromptChangeResult(DMsgrObjectEvents_OnPromptChangeResultEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    DMsgrObjectEvents_SinkHelper helper = (DMsgrObjectEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if ((helper.m_OnPromptChangeResultDelegate != null) && helper.m_OnPromptChangeResultDelegate.Equals(handler))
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

        event DMsgrObjectEvents_OnPromptChangeResultEventHandler DMsgrObjectEvents_Event.OnPromptChangeResult
        {
            add { this.add_OnPromptChangeResult(value); }
            remove { this.remove_OnPromptChangeResult(value); }
        }

        public void add_OnUserFriendlyNameChangeResult(DMsgrObjectEvents_OnUserFriendlyNameChangeResultEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                DMsgrObjectEvents_SinkHelper helper = new DMsgrObjectEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnUserFriendlyNameChangeResultDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_OnUserFriendlyNameChangeResult(DMsgrObjectEvents_OnUserFriendlyNameChangeResultEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    DMsgrObjectEvents_SinkHelper helper = (DMsgrObjectEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if ((helper.m_OnUserFriendlyNameChangeResultDelegate != null) && helper.m_OnUserFriendlyNameChangeResultDelegate.Equals(handler))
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

        event DMsgrObjectEvents_OnUserFriendlyNameChangeResultEventHandler DMsgrObjectEvents_Event.OnUserFriendlyNameChangeResult
        {
            add { this.add_OnUserFriendlyNameChangeResult(value); }
            remove { this.remove_OnUserFriendlyNameChangeResult(value); }
        }

        public void add_OnUserStateChanged(DMsgrObjectEvents_OnUserStateChangedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                DMsgrObjectEvents_SinkHelper helper = new DMsgrObjectEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnUserStateChangedDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_OnUserStateChanged(DMsgrObjectEvents_OnUserStateChangedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    DMsgrObjectEvents_SinkHelper helper = (DMsgrObjectEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if ((helper.m_OnUserStateChangedDelegate != null) && helper.m_OnUserStateChangedDelegate.Equals(handler))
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

        event DMsgrObjectEvents_OnUserStateChangedEventHandler DMsgrObjectEvents_Event.OnUserStateChanged
        {
            add { this.add_OnUserStateChanged(value); }
            remove { this.remove_OnUserStateChanged(value); }
        }

        public void add_OnTextReceived(DMsgrObjectEvents_OnTextReceivedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                DMsgrObjectEvents_SinkHelper helper = new DMsgrObjectEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnTextReceivedDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_OnTextReceived(DMsgrObjectEvents_OnTextReceivedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    DMsgrObjectEvents_SinkHelper helper = (DMsgrObjectEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if ((helper.m_OnTextReceivedDelegate != null) && helper.m_OnTextReceivedDelegate.Equals(handler))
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

        event DMsgrObjectEvents_OnTextReceivedEventHandler DMsgrObjectEvents_Event.OnTextReceived
        {
            add { this.add_OnTextReceived(value); }
            remove { this.remove_OnTextReceived(value); }
        }

        public void add_OnSPMessageReceived(DMsgrObjectEvents_OnSPMessageReceivedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                DMsgrObjectEvents_SinkHelper helper = new DMsgrObjectEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnSPMessageReceivedDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_OnSPMessageReceived(DMsgrObjectEvents_OnSPMessageReceivedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    DMsgrObjectEvents_SinkHelper helper = (DMsgrObjectEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if ((helper.m_OnSPMessageReceivedDelegate != null) && helper.m_OnSPMessageReceivedDelegate.Equals(handler))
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

        event DMsgrObjectEvents_OnSPMessageReceivedEventHandler DMsgrObjectEvents_Event.OnSPMessageReceived
        {
            add { this.add_OnSPMessageReceived(value); }
            remove { this.remove_OnSPMessageReceived(value); }
        }

        public void add_OnLocalFriendlyNameChangeResult(DMsgrObjectEvents_OnLocalFriendlyNameChangeResultEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                DMsgrObjectEvents_SinkHelper helper = new DMsgrObjectEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnLocalFriendlyNameChangeResultDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_OnLocalFriendlyNameChangeResult(DMsgrObjectEvents_OnLocalFriendlyNameChangeResultEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    DMsgrObjectEvents_SinkHelper helper = (DMsgrObjectEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if ((helper.m_OnLocalFriendlyNameChangeResultDelegate != null) && helper.m_OnLocalFriendlyNameChangeResultDelegate.Equals(handler))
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

        event DMsgrObjectEvents_OnLocalFriendlyNameChangeResultEventHandler DMsgrObjectEvents_Event.OnLocalFriendlyNameChangeResult
        {
            add { this.add_OnLocalFriendlyNameChangeResult(value); }
            remove { this.remove_OnLocalFriendlyNameChangeResult(value); }
        }

        public void add_OnLocalStateChangeResult(DMsgrObjectEvents_OnLocalStateChangeResultEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                DMsgrObjectEvents_SinkHelper helper = new DMsgrObjectEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnLocalStateChangeResultDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_OnLocalStateChangeResult(DMsgrObjectEvents_OnLocalStateChangeResultEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    DMsgrObjectEvents_SinkHelper helper = (DMsgrObjectEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if ((helper.m_OnLocalStateChangeResultDelegate != null) && helper.m_OnLocalStateChangeResultDelegate.Equals(handler))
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

        event DMsgrObjectEvents_OnLocalStateChangeResultEventHandler DMsgrObjectEvents_Event.OnLocalStateChangeResult
        {
            add { this.add_OnLocalStateChangeResult(value); }
            remove { this.remove_OnLocalStateChangeResult(value); }
        }

        public void add_OnAppInviteReceived(DMsgrObjectEvents_OnAppInviteReceivedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                DMsgrObjectEvents_SinkHelper helper = new DMsgrObjectEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnAppInviteReceivedDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_OnAppInviteReceived(DMsgrObjectEvents_OnAppInviteReceivedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    DMsgrObjectEvents_SinkHelper helper = (DMsgrObjectEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if ((helper.m_OnAppInviteReceivedDelegate != null) && helper.m_OnAppInviteReceivedDelegate.Equals(handler))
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

        event DMsgrObjectEvents_OnAppInviteReceivedEventHandler DMsgrObjectEvents_Event.OnAppInviteReceived
        {
            add { this.add_OnAppInviteReceived(value); }
            remove { this.remove_OnAppInviteReceived(value); }
        }

        public void add_OnAppInviteAccepted(DMsgrObjectEvents_OnAppInviteAcceptedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                DMsgrObjectEvents_SinkHelper helper = new DMsgrObjectEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnAppInviteAcceptedDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_OnAppInviteAccepted(DMsgrObjectEvents_OnAppInviteAcceptedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    DMsgrObjectEvents_SinkHelper helper = (DMsgrObjectEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if ((helper.m_OnAppInviteAcceptedDelegate != null) && helper.m_OnAppInviteAcceptedDelegate.Equals(handler))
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

        event DMsgrObjectEvents_OnAppInviteAcceptedEventHandler DMsgrObjectEvents_Event.OnAppInviteAccepted
        {
            add { this.add_OnAppInviteAccepted(value); }
            remove { this.remove_OnAppInviteAccepted(value); }
        }

        public void add_OnAppInviteCancelled(DMsgrObjectEvents_OnAppInviteCancelledEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                DMsgrObjectEvents_SinkHelper helper = new DMsgrObjectEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnAppInviteCancelledDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_OnAppInviteCancelled(DMsgrObjectEvents_OnAppInviteCancelledEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    DMsgrObjectEvents_SinkHelper helper = (DMsgrObjectEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if ((helper.m_OnAppInviteCancelledDelegate != null) && helper.m_OnAppInviteCancelledDelegate.Equals(handler))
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

        event DMsgrObjectEvents_OnAppInviteCancelledEventHandler DMsgrObjectEvents_Event.OnAppInviteCancelled
        {
            add { this.add_OnAppInviteCancelled(value); }
            remove { this.remove_OnAppInviteCancelled(value); }
        }

        public void add_OnSendResult(DMsgrObjectEvents_OnSendResultEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                DMsgrObjectEvents_SinkHelper helper = new DMsgrObjectEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnSendResultDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_OnSendResult(DMsgrObjectEvents_OnSendResultEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    DMsgrObjectEvents_SinkHelper helper = (DMsgrObjectEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if ((helper.m_OnSendResultDelegate != null) && helper.m_OnSendResultDelegate.Equals(handler))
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

        event DMsgrObjectEvents_OnSendResultEventHandler DMsgrObjectEvents_Event.OnSendResult
        {
            add { this.add_OnSendResult(value); }
            remove { this.remove_OnSendResult(value); }
        }

        public void add_OnNewerClientAvailable(DMsgrObjectEvents_OnNewerClientAvailableEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                DMsgrObjectEvents_SinkHelper helper = new DMsgrObjectEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnNewerClientAvailableDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_OnNewerClientAvailable(DMsgrObjectEvents_OnNewerClientAvailableEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    DMsgrObjectEvents_SinkHelper helper = (DMsgrObjectEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if ((helper.m_OnNewerClientAvailableDelegate != null) && helper.m_OnNewerClientAvailableDelegate.Equals(handler))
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

        event DMsgrObjectEvents_OnNewerClientAvailableEventHandler DMsgrObjectEvents_Event.OnNewerClientAvailable
        {
            add { this.add_OnNewerClientAvailable(value); }
            remove { this.remove_OnNewerClientAvailable(value); }
        }

        public void add_OnFindResult(DMsgrObjectEvents_OnFindResultEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                DMsgrObjectEvents_SinkHelper helper = new DMsgrObjectEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnFindResultDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_OnFindResult(DMsgrObjectEvents_OnFindResultEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    DMsgrObjectEvents_SinkHelper helper = (DMsgrObjectEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if ((helper.m_OnFindResultDelegate != null) && helper.m_OnFindResultDelegate.Equals(handler))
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

        event DMsgrObjectEvents_OnFindResultEventHandler DMsgrObjectEvents_Event.OnFindResult
        {
            add { this.add_OnFindResult(value); }
            remove { this.remove_OnFindResult(value); }
        }

        public void add_OnInviteMailResult(DMsgrObjectEvents_OnInviteMailResultEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                DMsgrObjectEvents_SinkHelper helper = new DMsgrObjectEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnInviteMailResultDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_OnInviteMailResult(DMsgrObjectEvents_OnInviteMailResultEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    DMsgrObjectEvents_SinkHelper helper = (DMsgrObjectEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if ((helper.m_OnInviteMailResultDelegate != null) && helper.m_OnInviteMailResultDelegate.Equals(handler))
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

        event DMsgrObjectEvents_OnInviteMailResultEventHandler DMsgrObjectEvents_Event.OnInviteMailResult
        {
            add { this.add_OnInviteMailResult(value); }
            remove { this.remove_OnInviteMailResult(value); }
        }

        public void add_OnRequestURLResult(DMsgrObjectEvents_OnRequestURLResultEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                DMsgrObjectEvents_SinkHelper helper = new DMsgrObjectEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnRequestURLResultDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_OnRequestURLResult(DMsgrObjectEvents_OnRequestURLResultEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    DMsgrObjectEvents_SinkHelper helper = (DMsgrObjectEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if ((helper.m_OnRequestURLResultDelegate != null) && helper.m_OnRequestURLResultDelegate.Equals(handler))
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

        event DMsgrObjectEvents_OnRequestURLResultEventHandler DMsgrObjectEvents_Event.OnRequestURLResult
        {
            add { this.add_OnRequestURLResult(value); }
            remove { this.remove_OnRequestURLResult(value); }
        }

        public void add_OnSessionStateChange(DMsgrObjectEvents_OnSessionStateChangeEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                DMsgrObjectEvents_SinkHelper helper = new DMsgrObjectEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnSessionStateChangeDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_OnSessionStateChange(DMsgrObjectEvents_OnSessionStateChangeEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    DMsgrObjectEvents_SinkHelper helper = (DMsgrObjectEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if ((helper.m_OnSessionStateChangeDelegate != null) && helper.m_OnSessionStateChangeDelegate.Equals(handler))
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

        event DMsgrObjectEvents_OnSessionStateChangeEventHandler DMsgrObjectEvents_Event.OnSessionStateChange
        {
            add { this.add_OnSessionStateChange(value); }
            remove { this.remove_OnSessionStateChange(value); }
        }

        public void add_OnUserJoin(DMsgrObjectEvents_OnUserJoinEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                DMsgrObjectEvents_SinkHelper helper = new DMsgrObjectEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnUserJoinDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_OnUserJoin(DMsgrObjectEvents_OnUserJoinEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    DMsgrObjectEvents_SinkHelper helper = (DMsgrObjectEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if ((helper.m_OnUserJoinDelegate != null) && helper.m_OnUserJoinDelegate.Equals(handler))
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

        event DMsgrObjectEvents_OnUserJoinEventHandler DMsgrObjectEvents_Event.OnUserJoin
        {
            add { this.add_OnUserJoin(value); }
            remove { this.remove_OnUserJoin(value); }
        }

        public void add_OnUserLeave(DMsgrObjectEvents_OnUserLeaveEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                DMsgrObjectEvents_SinkHelper helper = new DMsgrObjectEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnUserLeaveDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_OnUserLeave(DMsgrObjectEvents_OnUserLeaveEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    DMsgrObjectEvents_SinkHelper helper = (DMsgrObjectEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if ((helper.m_OnUserLeaveDelegate != null) && helper.m_OnUserLeaveDelegate.Equals(handler))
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

        event DMsgrObjectEvents_OnUserLeaveEventHandler DMsgrObjectEvents_Event.OnUserLeave
        {
            add { this.add_OnUserLeave(value); }
            remove { this.remove_OnUserLeave(value); }
        }

        public void add_OnUserDropped(DMsgrObjectEvents_OnUserDroppedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                DMsgrObjectEvents_SinkHelper helper = new DMsgrObjectEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnUserDroppedDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_OnUserDropped(DMsgrObjectEvents_OnUserDroppedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    DMsgrObjectEvents_SinkHelper helper = (DMsgrObjectEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if ((helper.m_OnUserDroppedDelegate != null) && helper.m_OnUserDroppedDelegate.Equals(handler))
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

        event DMsgrObjectEvents_OnUserDroppedEventHandler DMsgrObjectEvents_Event.OnUserDropped
        {
            add { this.add_OnUserDropped(value); }
            remove { this.remove_OnUserDropped(value); }
        }

        public void add_OnNewSessionRequest(DMsgrObjectEvents_OnNewSessionRequestEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                DMsgrObjectEvents_SinkHelper helper = new DMsgrObjectEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnNewSessionRequestDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_OnNewSessionRequest(DMsgrObjectEvents_OnNewSessionRequestEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    DMsgrObjectEvents_SinkHelper helper = (DMsgrObjectEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if ((helper.m_OnNewSessionRequestDelegate != null) && helper.m_OnNewSessionRequestDelegate.Equals(handler))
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

        event DMsgrObjectEvents_OnNewSessionRequestEventHandler DMsgrObjectEvents_Event.OnNewSessionRequest
        {
            add { this.add_OnNewSessionRequest(value); }
            remove { this.remove_OnNewSessionRequest(value); }
        }

        public void add_OnInviteUser(DMsgrObjectEvents_OnInviteUserEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                DMsgrObjectEvents_SinkHelper helper = new DMsgrObjectEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnInviteUserDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_OnInviteUser(DMsgrObjectEvents_OnInviteUserEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    DMsgrObjectEvents_SinkHelper helper = (DMsgrObjectEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if ((helper.m_OnInviteUserDelegate != null) && helper.m_OnInviteUserDelegate.Equals(handler))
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

        event DMsgrObjectEvents_OnInviteUserEventHandler DMsgrObjectEvents_Event.OnInviteUser
        {
            add { this.add_OnInviteUser(value); }
            remove { this.remove_OnInviteUser(value); }
        }

        public void add_OnPrimaryServiceChanged(DMsgrObjectEvents_OnPrimaryServiceChangedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                DMsgrObjectEvents_SinkHelper helper = new DMsgrObjectEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnPrimaryServiceChangedDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_OnPrimaryServiceChanged(DMsgrObjectEvents_OnPrimaryServiceChangedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    DMsgrObjectEvents_SinkHelper helper = (DMsgrObjectEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if ((helper.m_OnPrimaryServiceChangedDelegate != null) && helper.m_OnPrimaryServiceChangedDelegate.Equals(handler))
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

        event DMsgrObjectEvents_OnPrimaryServiceChangedEventHandler DMsgrObjectEvents_Event.OnPrimaryServiceChanged
        {
            add { this.add_OnPrimaryServiceChanged(value); }
            remove { this.remove_OnPrimaryServiceChanged(value); }
        }

        public void add_OnAppShutdown(DMsgrObjectEvents_OnAppShutdownEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                DMsgrObjectEvents_SinkHelper helper = new DMsgrObjectEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnAppShutdownDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_OnAppShutdown(DMsgrObjectEvents_OnAppShutdownEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    DMsgrObjectEvents_SinkHelper helper = (DMsgrObjectEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if ((helper.m_OnAppShutdownDelegate != null) && helper.m_OnAppShutdownDelegate.Equals(handler))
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

        event DMsgrObjectEvents_OnAppShutdownEventHandler DMsgrObjectEvents_Event.OnAppShutdown
        {
            add { this.add_OnAppShutdown(value); }
            remove { this.remove_OnAppShutdown(value); }
        }

        public void add_OnUnreadEmailChanged(DMsgrObjectEvents_OnUnreadEmailChangedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                DMsgrObjectEvents_SinkHelper helper = new DMsgrObjectEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnUnreadEmailChangedDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_OnUnreadEmailChanged(DMsgrObjectEvents_OnUnreadEmailChangedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    DMsgrObjectEvents_SinkHelper helper = (DMsgrObjectEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if ((helper.m_OnUnreadEmailChangedDelegate != null) && helper.m_OnUnreadEmailChangedDelegate.Equals(handler))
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

        event DMsgrObjectEvents_OnUnreadEmailChangedEventHandler DMsgrObjectEvents_Event.OnUnreadEmailChanged
        {
            add { this.add_OnUnreadEmailChanged(value); }
            remove { this.remove_OnUnreadEmailChanged(value); }
        }

        public void add_OnRequestURLPostResult(DMsgrObjectEvents_OnRequestURLPostResultEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                DMsgrObjectEvents_SinkHelper helper = new DMsgrObjectEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnRequestURLPostResultDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_OnRequestURLPostResult(DMsgrObjectEvents_OnRequestURLPostResultEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    DMsgrObjectEvents_SinkHelper helper = (DMsgrObjectEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if ((helper.m_OnRequestURLPostResultDelegate != null) && helper.m_OnRequestURLPostResultDelegate.Equals(handler))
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

        event DMsgrObjectEvents_OnRequestURLPostResultEventHandler DMsgrObjectEvents_Event.OnRequestURLPostResult
        {
            add { this.add_OnRequestURLPostResult(value); }
            remove { this.remove_OnRequestURLPostResult(value); }
        }

        public void add_OnTrustChanged(DMsgrObjectEvents_OnTrustChangedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                DMsgrObjectEvents_SinkHelper helper = new DMsgrObjectEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnTrustChangedDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_OnTrustChanged(DMsgrObjectEvents_OnTrustChangedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    DMsgrObjectEvents_SinkHelper helper = (DMsgrObjectEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if ((helper.m_OnTrustChangedDelegate != null) && helper.m_OnTrustChangedDelegate.Equals(handler))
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

        event DMsgrObjectEvents_OnTrustChangedEventHandler DMsgrObjectEvents_Event.OnTrustChanged
        {
            add { this.add_OnTrustChanged(value); }
            remove { this.remove_OnTrustChanged(value); }
        }

        public void add_OnFileTransferInviteReceived(DMsgrObjectEvents_OnFileTransferInviteReceivedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                DMsgrObjectEvents_SinkHelper helper = new DMsgrObjectEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnFileTransferInviteReceivedDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_OnFileTransferInviteReceived(DMsgrObjectEvents_OnFileTransferInviteReceivedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    DMsgrObjectEvents_SinkHelper helper = (DMsgrObjectEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if ((helper.m_OnFileTransferInviteReceivedDelegate != null) && helper.m_OnFileTransferInviteReceivedDelegate.Equals(handler))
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

        event DMsgrObjectEvents_OnFileTransferInviteReceivedEventHandler DMsgrObjectEvents_Event.OnFileTransferInviteReceived
        {
            add { this.add_OnFileTransferInviteReceived(value); }
            remove { this.remove_OnFileTransferInviteReceived(value); }
        }

        public void add_OnFileTransferInviteAccepted(DMsgrObjectEvents_OnFileTransferInviteAcceptedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                DMsgrObjectEvents_SinkHelper helper = new DMsgrObjectEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnFileTransferInviteAcceptedDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_OnFileTransferInviteAccepted(DMsgrObjectEvents_OnFileTransferInviteAcceptedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    DMsgrObjectEvents_SinkHelper helper = (DMsgrObjectEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if ((helper.m_OnFileTransferInviteAcceptedDelegate != null) && helper.m_OnFileTransferInviteAcceptedDelegate.Equals(handler))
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

        event DMsgrObjectEvents_OnFileTransferInviteAcceptedEventHandler DMsgrObjectEvents_Event.OnFileTransferInviteAccepted
        {
            add { this.add_OnFileTransferInviteAccepted(value); }
            remove { this.remove_OnFileTransferInviteAccepted(value); }
        }

        public void add_OnFileTransferInviteCancelled(DMsgrObjectEvents_OnFileTransferInviteCancelledEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                DMsgrObjectEvents_SinkHelper helper = new DMsgrObjectEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnFileTransferInviteCancelledDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_OnFileTransferInviteCancelled(DMsgrObjectEvents_OnFileTransferInviteCancelledEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    DMsgrObjectEvents_SinkHelper helper = (DMsgrObjectEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if ((helper.m_OnFileTransferInviteCancelledDelegate != null) && helper.m_OnFileTransferInviteCancelledDelegate.Equals(handler))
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

        event DMsgrObjectEvents_OnFileTransferInviteCancelledEventHandler DMsgrObjectEvents_Event.OnFileTransferInviteCancelled
        {
            add { this.add_OnFileTransferInviteCancelled(value); }
            remove { this.remove_OnFileTransferInviteCancelled(value); }
        }

        public void add_OnFileTransferCancelled(DMsgrObjectEvents_OnFileTransferCancelledEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                DMsgrObjectEvents_SinkHelper helper = new DMsgrObjectEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnFileTransferCancelledDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_OnFileTransferCancelled(DMsgrObjectEvents_OnFileTransferCancelledEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    DMsgrObjectEvents_SinkHelper helper = (DMsgrObjectEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if ((helper.m_OnFileTransferCancelledDelegate != null) && helper.m_OnFileTransferCancelledDelegate.Equals(handler))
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

        event DMsgrObjectEvents_OnFileTransferCancelledEventHandler DMsgrObjectEvents_Event.OnFileTransferCancelled
        {
            add { this.add_OnFileTransferCancelled(value); }
            remove { this.remove_OnFileTransferCancelled(value); }
        }

        public void add_OnFileTransferStatusChange(DMsgrObjectEvents_OnFileTransferStatusChangeEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                DMsgrObjectEvents_SinkHelper helper = new DMsgrObjectEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnFileTransferStatusChangeDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_OnFileTransferStatusChange(DMsgrObjectEvents_OnFileTransferStatusChangeEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    DMsgrObjectEvents_SinkHelper helper = (DMsgrObjectEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if ((helper.m_OnFileTransferStatusChangeDelegate != null) && helper.m_OnFileTransferStatusChangeDelegate.Equals(handler))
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

        event DMsgrObjectEvents_OnFileTransferStatusChangeEventHandler DMsgrObjectEvents_Event.OnFileTransferStatusChange
        {
            add { this.add_OnFileTransferStatusChange(value); }
            remove { this.remove_OnFileTransferStatusChange(value); }
        }

        public void add_OnLocalPropertyChangeResult(DMsgrObjectEvents_OnLocalPropertyChangeResultEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                DMsgrObjectEvents_SinkHelper helper = new DMsgrObjectEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnLocalPropertyChangeResultDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_OnLocalPropertyChangeResult(DMsgrObjectEvents_OnLocalPropertyChangeResultEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    DMsgrObjectEvents_SinkHelper helper = (DMsgrObjectEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if ((helper.m_OnLocalPropertyChangeResultDelegate != null) && helper.m_OnLocalPropertyChangeResultDelegate.Equals(handler))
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

        event DMsgrObjectEvents_OnLocalPropertyChangeResultEventHandler DMsgrObjectEvents_Event.OnLocalPropertyChangeResult
        {
            add { this.add_OnLocalPropertyChangeResult(value); }
            remove { this.remove_OnLocalPropertyChangeResult(value); }
        }

        public void add_OnBuddyPropertyChangeResult(DMsgrObjectEvents_OnBuddyPropertyChangeResultEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                DMsgrObjectEvents_SinkHelper helper = new DMsgrObjectEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnBuddyPropertyChangeResultDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_OnBuddyPropertyChangeResult(DMsgrObjectEvents_OnBuddyPropertyChangeResultEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    DMsgrObjectEvents_SinkHelper helper = (DMsgrObjectEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if ((helper.m_OnBuddyPropertyChangeResultDelegate != null) && helper.m_OnBuddyPropertyChangeResultDelegate.Equals(handler))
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

        event DMsgrObjectEvents_OnBuddyPropertyChangeResultEventHandler DMsgrObjectEvents_Event.OnBuddyPropertyChangeResult
        {
            add { this.add_OnBuddyPropertyChangeResult(value); }
            remove { this.remove_OnBuddyPropertyChangeResult(value); }
        }

        public void add_OnNotificationReceived(DMsgrObjectEvents_OnNotificationReceivedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                DMsgrObjectEvents_SinkHelper helper = new DMsgrObjectEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnNotificationReceivedDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_OnNotificationReceived(DMsgrObjectEvents_OnNotificationReceivedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    DMsgrObjectEvents_SinkHelper helper = (DMsgrObjectEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if ((helper.m_OnNotificationReceivedDelegate != null) && helper.m_OnNotificationReceivedDelegate.Equals(handler))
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

        event DMsgrObjectEvents_OnNotificationReceivedEventHandler DMsgrObjectEvents_Event.OnNotificationReceived
        {
            add { this.add_OnNotificationReceived(value); }
            remove { this.remove_OnNotificationReceived(value); }
        }

        public void Dispose()
        {
            this.Finalize();
            GC.SuppressFinalize(this);
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (DMsgrObjectEvents_SinkHelper helper in this.m_aEventSinkHelpers)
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
