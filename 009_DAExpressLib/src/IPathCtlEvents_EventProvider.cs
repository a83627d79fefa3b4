namespace DAExpressLib
{
    using System;
    using System.Collections;
    using System.Runtime.InteropServices;
    using System.Threading;

    internal sealed class IPathCtlEvents_EventProvider : IPathCtlEvents_Event, IDisposable
    {
        private UCOMIConnectionPoint m_ConnectionPoint;
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        private ArrayList m_aEventSinkHelpers;

        public IPathCtlEvents_EventProvider(object container)
        {
            this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer) container;
        }

        private void Init()
        {
            UCOMIConnectionPoint pCP = null;
            Guid iIDEventsGuid = new Guid(new byte[]
            {
                0xC2, 0xD7, 0xA7, 0xD7, 0x7F, 0xD4, 0xD0, 0x11,
                0x89, 0xD3, 0x00, 0xA0, 0xC9, 0x08, 0x33, 0xE6
            });
            this.m_ConnectionPointContainer.FindConnectionPoint(ref iIDEventsGuid, out pCP);
            this.m_ConnectionPoint = pCP;
            this.m_aEventSinkHelpers = new ArrayList();
        }

        public void add_onstop(IPathCtlEvents_onstopEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                IPathCtlEvents_SinkHelper helper = new IPathCtlEvents_SinkHelper();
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

        public void remove_onstop(IPathCtlEvents_onstopEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    IPathCtlEvents_SinkHelper helper = (IPathCtlEvents_SinkHelper) this.m_aEventSinkHelpers[index];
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

        event IPathCtlEvents_onstopEventHandler IPathCtlEvents_Event.onstop
        {
            add { this.add_onstop(value); }
            remove { this.remove_onstop(value); }
        }

        public void add_onplay(IPathCtlEvents_onplayEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                IPathCtlEvents_SinkHelper helper = new IPathCtlEvents_SinkHelper();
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

        public void remove_onplay(IPathCtlEvents_onplayEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    IPathCtlEvents_SinkHelper helper = (IPathCtlEvents_SinkHelper) this.m_aEventSinkHelpers[index];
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

        event IPathCtlEvents_onplayEventHandler IPathCtlEvents_Event.onplay
        {
            add { this.add_onplay(value); }
            remove { this.remove_onplay(value); }
        }

        public void add_onpause(IPathCtlEvents_onpauseEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                IPathCtlEvents_SinkHelper helper = new IPathCtlEvents_SinkHelper();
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

        public void remove_onpause(IPathCtlEvents_onpauseEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    IPathCtlEvents_SinkHelper helper = (IPathCtlEvents_SinkHelper) this.m_aEventSinkHelpers[index];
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

        event IPathCtlEvents_onpauseEventHandler IPathCtlEvents_Event.onpause
        {
            add { this.add_onpause(value); }
            remove { this.remove_onpause(value); }
        }

        public void add_onseek(IPathCtlEvents_onseekEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                IPathCtlEvents_SinkHelper helper = new IPathCtlEvents_SinkHelper();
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

        public void remove_onseek(IPathCtlEvents_onseekEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    IPathCtlEvents_SinkHelper helper = (IPathCtlEvents_SinkHelper) this.m_aEventSinkHelpers[index];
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

        event IPathCtlEvents_onseekEventHandler IPathCtlEvents_Event.onseek
        {
            add { this.add_onseek(value); }
            remove { this.remove_onseek(value); }
        }

        public void add_onplaymarker(IPathCtlEvents_onplaymarkerEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                IPathCtlEvents_SinkHelper helper = new IPathCtlEvents_SinkHelper();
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

        public void remove_onplaymarker(IPathCtlEvents_onplaymarkerEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    IPathCtlEvents_SinkHelper helper = (IPathCtlEvents_SinkHelper) this.m_aEventSinkHelpers[index];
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

        event IPathCtlEvents_onplaymarkerEventHandler IPathCtlEvents_Event.onplaymarker
        {
            add { this.add_onplaymarker(value); }
            remove { this.remove_onplaymarker(value); }
        }

        public void add_onmarker(IPathCtlEvents_onmarkerEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                IPathCtlEvents_SinkHelper helper = new IPathCtlEvents_SinkHelper();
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

        public void remove_onmarker(IPathCtlEvents_onmarkerEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    IPathCtlEvents_SinkHelper helper = (IPathCtlEvents_SinkHelper) this.m_aEventSinkHelpers[index];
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

        event IPathCtlEvents_onmarkerEventHandler IPathCtlEvents_Event.onmarker
        {
            add { this.add_onmarker(value); }
            remove { this.remove_onmarker(value); }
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
                    foreach (IPathCtlEvents_SinkHelper helper in this.m_aEventSinkHelpers)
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
