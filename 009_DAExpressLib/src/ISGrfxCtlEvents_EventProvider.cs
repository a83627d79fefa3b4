namespace DAExpressLib
{
    using System;
    using System.Collections;
    using System.Runtime.InteropServices;
    using System.Threading;

    internal sealed class ISGrfxCtlEvents_EventProvider : ISGrfxCtlEvents_Event, IDisposable
    {
        private UCOMIConnectionPoint m_ConnectionPoint;
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        private ArrayList m_aEventSinkHelpers;

        public ISGrfxCtlEvents_EventProvider(object container)
        {
            this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer) container;
        }

        private void Init()
        {
            UCOMIConnectionPoint pCP = null;
            Guid iIDEventsGuid = new Guid(new byte[]
            {
                0xC1, 0x03, 0x93, 0x36, 0xAC, 0xD7, 0xD0, 0x11,
                0x89, 0xD5, 0x00, 0xA0, 0xC9, 0x08, 0x33, 0xE6
            });
            this.m_ConnectionPointContainer.FindConnectionPoint(ref iIDEventsGuid, out pCP);
            this.m_ConnectionPoint = pCP;
            this.m_aEventSinkHelpers = new ArrayList();
        }

        public void add_onmousemove(ISGrfxCtlEvents_onmousemoveEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                ISGrfxCtlEvents_SinkHelper helper = new ISGrfxCtlEvents_SinkHelper();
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

        public void remove_onmousemove(ISGrfxCtlEvents_onmousemoveEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    ISGrfxCtlEvents_SinkHelper helper = (ISGrfxCtlEvents_SinkHelper) this.m_aEventSinkHelpers[index];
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

        event ISGrfxCtlEvents_onmousemoveEventHandler ISGrfxCtlEvents_Event.onmousemove
        {
            add { this.add_onmousemove(value); }
            remove { this.remove_onmousemove(value); }
        }

        public void add_onmouseover(ISGrfxCtlEvents_onmouseoverEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                ISGrfxCtlEvents_SinkHelper helper = new ISGrfxCtlEvents_SinkHelper();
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

        public void remove_onmouseover(ISGrfxCtlEvents_onmouseoverEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    ISGrfxCtlEvents_SinkHelper helper = (ISGrfxCtlEvents_SinkHelper) this.m_aEventSinkHelpers[index];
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

        event ISGrfxCtlEvents_onmouseoverEventHandler ISGrfxCtlEvents_Event.onmouseover
        {
            add { this.add_onmouseover(value); }
            remove { this.remove_onmouseover(value); }
        }

        public void add_onmouseout(ISGrfxCtlEvents_onmouseoutEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                ISGrfxCtlEvents_SinkHelper helper = new ISGrfxCtlEvents_SinkHelper();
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

        public void remove_onmouseout(ISGrfxCtlEvents_onmouseoutEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    ISGrfxCtlEvents_SinkHelper helper = (ISGrfxCtlEvents_SinkHelper) this.m_aEventSinkHelpers[index];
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

        event ISGrfxCtlEvents_onmouseoutEventHandler ISGrfxCtlEvents_Event.onmouseout
        {
            add { this.add_onmouseout(value); }
            remove { this.remove_onmouseout(value); }
        }

        public void add_onmousedown(ISGrfxCtlEvents_onmousedownEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                ISGrfxCtlEvents_SinkHelper helper = new ISGrfxCtlEvents_SinkHelper();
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

        public void remove_onmousedown(ISGrfxCtlEvents_onmousedownEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    ISGrfxCtlEvents_SinkHelper helper = (ISGrfxCtlEvents_SinkHelper) this.m_aEventSinkHelpers[index];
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

        event ISGrfxCtlEvents_onmousedownEventHandler ISGrfxCtlEvents_Event.onmousedown
        {
            add { this.add_onmousedown(value); }
            remove { this.remove_onmousedown(value); }
        }

        public void add_onmouseup(ISGrfxCtlEvents_onmouseupEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                ISGrfxCtlEvents_SinkHelper helper = new ISGrfxCtlEvents_SinkHelper();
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

        public void remove_onmouseup(ISGrfxCtlEvents_onmouseupEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    ISGrfxCtlEvents_SinkHelper helper = (ISGrfxCtlEvents_SinkHelper) this.m_aEventSinkHelpers[index];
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

        event ISGrfxCtlEvents_onmouseupEventHandler ISGrfxCtlEvents_Event.onmouseup
        {
            add { this.add_onmouseup(value); }
            remove { this.remove_onmouseup(value); }
        }

        public void add_ondblclick(ISGrfxCtlEvents_ondblclickEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                ISGrfxCtlEvents_SinkHelper helper = new ISGrfxCtlEvents_SinkHelper();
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

        public void remove_ondblclick(ISGrfxCtlEvents_ondblclickEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    ISGrfxCtlEvents_SinkHelper helper = (ISGrfxCtlEvents_SinkHelper) this.m_aEventSinkHelpers[index];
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

        event ISGrfxCtlEvents_ondblclickEventHandler ISGrfxCtlEvents_Event.ondblclick
        {
            add { this.add_ondblclick(value); }
            remove { this.remove_ondblclick(value); }
        }

        public void add_onclick(ISGrfxCtlEvents_onclickEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                ISGrfxCtlEvents_SinkHelper helper = new ISGrfxCtlEvents_SinkHelper();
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

        public void remove_onclick(ISGrfxCtlEvents_onclickEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    ISGrfxCtlEvents_SinkHelper helper = (ISGrfxCtlEvents_SinkHelper) this.m_aEventSinkHelpers[index];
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

        event ISGrfxCtlEvents_onclickEventHandler ISGrfxCtlEvents_Event.onclick
        {
            add { this.add_onclick(value); }
            remove { this.remove_onclick(value); }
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
                    foreach (ISGrfxCtlEvents_SinkHelper helper in this.m_aEventSinkHelpers)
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
