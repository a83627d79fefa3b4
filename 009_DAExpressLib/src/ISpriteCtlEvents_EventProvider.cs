namespace DAExpressLib
{
    using System;
    using System.Collections;
    using System.Runtime.InteropServices;
    using System.Threading;

    internal sealed class ISpriteCtlEvents_EventProvider : ISpriteCtlEvents_Event, IDisposable
    {
        private UCOMIConnectionPoint m_ConnectionPoint;
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        private ArrayList m_aEventSinkHelpers;

        public ISpriteCtlEvents_EventProvider(object container)
        {
            this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer) container;
        }

        private void Init()
        {
            UCOMIConnectionPoint pCP = null;
            Guid iIDEventsGuid = new Guid(new byte[]
            {
                0x32, 0x95, 0x17, 0xFD, 0x6E, 0xD8, 0xD0, 0x11,
                0x89, 0xD6, 0x00, 0xA0, 0xC9, 0x08, 0x33, 0xE6
            });
            this.m_ConnectionPointContainer.FindConnectionPoint(ref iIDEventsGuid, out pCP);
            this.m_ConnectionPoint = pCP;
            this.m_aEventSinkHelpers = new ArrayList();
        }

        public void add_onplaymarker(ISpriteCtlEvents_onplaymarkerEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                ISpriteCtlEvents_SinkHelper helper = new ISpriteCtlEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_onplaymarkerDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_onplaymarker(ISpriteCtlEvents_onplaymarkerEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    ISpriteCtlEvents_SinkHelper helper = (ISpriteCtlEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if ((helper.m_onplaymarkerDelegate != null) && helper.m_onplaymarkerDelegate.Equals(handler))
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

        event ISpriteCtlEvents_onplaymarkerEventHandler ISpriteCtlEvents_Event.onplaymarker
        {
            add { this.add_onplaymarker(value); }
            remove { this.remove_onplaymarker(value); }
        }

        public void add_onmarker(ISpriteCtlEvents_onmarkerEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                ISpriteCtlEvents_SinkHelper helper = new ISpriteCtlEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_onmarkerDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_onmarker(ISpriteCtlEvents_onmarkerEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    ISpriteCtlEvents_SinkHelper helper = (ISpriteCtlEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if ((helper.m_onmarkerDelegate != null) && helper.m_onmarkerDelegate.Equals(handler))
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

        event ISpriteCtlEvents_onmarkerEventHandler ISpriteCtlEvents_Event.onmarker
        {
            add { this.add_onmarker(value); }
            remove { this.remove_onmarker(value); }
        }

        public void add_onmousemove(ISpriteCtlEvents_onmousemoveEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                ISpriteCtlEvents_SinkHelper helper = new ISpriteCtlEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_onmousemoveDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_onmousemove(ISpriteCtlEvents_onmousemoveEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    ISpriteCtlEvents_SinkHelper helper = (ISpriteCtlEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if ((helper.m_onmousemoveDelegate != null) && helper.m_onmousemoveDelegate.Equals(handler))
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

        event ISpriteCtlEvents_onmousemoveEventHandler ISpriteCtlEvents_Event.onmousemove
        {
            add { this.add_onmousemove(value); }
            remove { this.remove_onmousemove(value); }
        }

        public void add_onmouseover(ISpriteCtlEvents_onmouseoverEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                ISpriteCtlEvents_SinkHelper helper = new ISpriteCtlEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_onmouseoverDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_onmouseover(ISpriteCtlEvents_onmouseoverEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    ISpriteCtlEvents_SinkHelper helper = (ISpriteCtlEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if ((helper.m_onmouseoverDelegate != null) && helper.m_onmouseoverDelegate.Equals(handler))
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

        event ISpriteCtlEvents_onmouseoverEventHandler ISpriteCtlEvents_Event.onmouseover
        {
            add { this.add_onmouseover(value); }
            remove { this.remove_onmouseover(value); }
        }

        public void add_onmouseout(ISpriteCtlEvents_onmouseoutEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                ISpriteCtlEvents_SinkHelper helper = new ISpriteCtlEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_onmouseoutDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_onmouseout(ISpriteCtlEvents_onmouseoutEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    ISpriteCtlEvents_SinkHelper helper = (ISpriteCtlEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if ((helper.m_onmouseoutDelegate != null) && helper.m_onmouseoutDelegate.Equals(handler))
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

        event ISpriteCtlEvents_onmouseoutEventHandler ISpriteCtlEvents_Event.onmouseout
        {
            add { this.add_onmouseout(value); }
            remove { this.remove_onmouseout(value); }
        }

        public void add_onmousedown(ISpriteCtlEvents_onmousedownEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                ISpriteCtlEvents_SinkHelper helper = new ISpriteCtlEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_onmousedownDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_onmousedown(ISpriteCtlEvents_onmousedownEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    ISpriteCtlEvents_SinkHelper helper = (ISpriteCtlEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if ((helper.m_onmousedownDelegate != null) && helper.m_onmousedownDelegate.Equals(handler))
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

        event ISpriteCtlEvents_onmousedownEventHandler ISpriteCtlEvents_Event.onmousedown
        {
            add { this.add_onmousedown(value); }
            remove { this.remove_onmousedown(value); }
        }

        public void add_onmouseup(ISpriteCtlEvents_onmouseupEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                ISpriteCtlEvents_SinkHelper helper = new ISpriteCtlEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_onmouseupDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_onmouseup(ISpriteCtlEvents_onmouseupEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    ISpriteCtlEvents_SinkHelper helper = (ISpriteCtlEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if ((helper.m_onmouseupDelegate != null) && helper.m_onmouseupDelegate.Equals(handler))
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

        event ISpriteCtlEvents_onmouseupEventHandler ISpriteCtlEvents_Event.onmouseup
        {
            add { this.add_onmouseup(value); }
            remove { this.remove_onmouseup(value); }
        }

        public void add_ondblclick(ISpriteCtlEvents_ondblclickEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                ISpriteCtlEvents_SinkHelper helper = new ISpriteCtlEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_ondblclickDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_ondblclick(ISpriteCtlEvents_ondblclickEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    ISpriteCtlEvents_SinkHelper helper = (ISpriteCtlEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if ((helper.m_ondblclickDelegate != null) && helper.m_ondblclickDelegate.Equals(handler))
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

        event ISpriteCtlEvents_ondblclickEventHandler ISpriteCtlEvents_Event.ondblclick
        {
            add { this.add_ondblclick(value); }
            remove { this.remove_ondblclick(value); }
        }

        public void add_onclick(ISpriteCtlEvents_onclickEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                ISpriteCtlEvents_SinkHelper helper = new ISpriteCtlEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_onclickDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_onclick(ISpriteCtlEvents_onclickEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    ISpriteCtlEvents_SinkHelper helper = (ISpriteCtlEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if ((helper.m_onclickDelegate != null) && helper.m_onclickDelegate.Equals(handler))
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

        event ISpriteCtlEvents_onclickEventHandler ISpriteCtlEvents_Event.onclick
        {
            add { this.add_onclick(value); }
            remove { this.remove_onclick(value); }
        }

        public void add_onmedialoaded(ISpriteCtlEvents_onmedialoadedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                ISpriteCtlEvents_SinkHelper helper = new ISpriteCtlEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_onmedialoadedDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_onmedialoaded(ISpriteCtlEvents_onmedialoadedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    ISpriteCtlEvents_SinkHelper helper = (ISpriteCtlEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if ((helper.m_onmedialoadedDelegate != null) && helper.m_onmedialoadedDelegate.Equals(handler))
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

        event ISpriteCtlEvents_onmedialoadedEventHandler ISpriteCtlEvents_Event.onmedialoaded
        {
            add { this.add_onmedialoaded(value); }
            remove { this.remove_onmedialoaded(value); }
        }

        public void add_onseek(ISpriteCtlEvents_onseekEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                ISpriteCtlEvents_SinkHelper helper = new ISpriteCtlEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_onseekDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_onseek(ISpriteCtlEvents_onseekEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    ISpriteCtlEvents_SinkHelper helper = (ISpriteCtlEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if ((helper.m_onseekDelegate != null) && helper.m_onseekDelegate.Equals(handler))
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

        event ISpriteCtlEvents_onseekEventHandler ISpriteCtlEvents_Event.onseek
        {
            add { this.add_onseek(value); }
            remove { this.remove_onseek(value); }
        }

        public void add_onframeseek(ISpriteCtlEvents_onframeseekEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                ISpriteCtlEvents_SinkHelper helper = new ISpriteCtlEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_onframeseekDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_onframeseek(ISpriteCtlEvents_onframeseekEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    ISpriteCtlEvents_SinkHelper helper = (ISpriteCtlEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if ((helper.m_onframeseekDelegate != null) && helper.m_onframeseekDelegate.Equals(handler))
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

        event ISpriteCtlEvents_onframeseekEventHandler ISpriteCtlEvents_Event.onframeseek
        {
            add { this.add_onframeseek(value); }
            remove { this.remove_onframeseek(value); }
        }

        public void add_onstop(ISpriteCtlEvents_onstopEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                ISpriteCtlEvents_SinkHelper helper = new ISpriteCtlEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_onstopDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_onstop(ISpriteCtlEvents_onstopEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    ISpriteCtlEvents_SinkHelper helper = (ISpriteCtlEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if ((helper.m_onstopDelegate != null) && helper.m_onstopDelegate.Equals(handler))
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

        event ISpriteCtlEvents_onstopEventHandler ISpriteCtlEvents_Event.onstop
        {
            add { this.add_onstop(value); }
            remove { this.remove_onstop(value); }
        }

        public void add_onpause(ISpriteCtlEvents_onpauseEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                ISpriteCtlEvents_SinkHelper helper = new ISpriteCtlEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_onpauseDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_onpause(ISpriteCtlEvents_onpauseEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    ISpriteCtlEvents_SinkHelper helper = (ISpriteCtlEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if ((helper.m_onpauseDelegate != null) && helper.m_onpauseDelegate.Equals(handler))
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

        event ISpriteCtlEvents_onpauseEventHandler ISpriteCtlEvents_Event.onpause
        {
            add { this.add_onpause(value); }
            remove { this.remove_onpause(value); }
        }

        public void add_onplay(ISpriteCtlEvents_onplayEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                ISpriteCtlEvents_SinkHelper helper = new ISpriteCtlEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_onplayDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_onplay(ISpriteCtlEvents_onplayEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    ISpriteCtlEvents_SinkHelper helper = (ISpriteCtlEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if ((helper.m_onplayDelegate != null) && helper.m_onplayDelegate.Equals(handler))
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

        event ISpriteCtlEvents_onplayEventHandler ISpriteCtlEvents_Event.onplay
        {
            add { this.add_onplay(value); }
            remove { this.remove_onplay(value); }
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
                    foreach (ISpriteCtlEvents_SinkHelper helper in this.m_aEventSinkHelpers)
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
