namespace DAExpressLib
{
    using System;
    using System.Collections;
    using System.Runtime.InteropServices;
    using System.Threading;

    internal sealed class IMMSeqMgrEvents_EventProvider : IMMSeqMgrEvents_Event, IDisposable
    {
        private UCOMIConnectionPoint m_ConnectionPoint;
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        private ArrayList m_aEventSinkHelpers;

        public IMMSeqMgrEvents_EventProvider(object container)
        {
            this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer) container;
        }

        private void Init()
        {
            UCOMIConnectionPoint pCP = null;
            Guid iIDEventsGuid = new Guid(new byte[]
            {
                0xE1, 0xBA, 0xA6, 0xB0, 0xF0, 0xAA, 0xD0, 0x11,
                0xA1, 0x52, 0x00, 0xA0, 0xC9, 0x08, 0xDB, 0x96
            });
            this.m_ConnectionPointContainer.FindConnectionPoint(ref iIDEventsGuid, out pCP);
            this.m_ConnectionPoint = pCP;
            this.m_aEventSinkHelpers = new ArrayList();
        }

        public void add_oninit(IMMSeqMgrEvents_oninitEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                IMMSeqMgrEvents_SinkHelper helper = new IMMSeqMgrEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_oninitDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_oninit(IMMSeqMgrEvents_oninitEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    IMMSeqMgrEvents_SinkHelper helper = (IMMSeqMgrEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if ((helper.m_oninitDelegate != null) && helper.m_oninitDelegate.Equals(handler))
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

        event IMMSeqMgrEvents_oninitEventHandler IMMSeqMgrEvents_Event.oninit
        {
            add { this.add_oninit(value); }
            remove { this.remove_oninit(value); }
        }

        public void add_onplay(IMMSeqMgrEvents_onplayEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                IMMSeqMgrEvents_SinkHelper helper = new IMMSeqMgrEvents_SinkHelper();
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

        public void remove_onplay(IMMSeqMgrEvents_onplayEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    IMMSeqMgrEvents_SinkHelper helper = (IMMSeqMgrEvents_SinkHelper) this.m_aEventSinkHelpers[index];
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

        event IMMSeqMgrEvents_onplayEventHandler IMMSeqMgrEvents_Event.onplay
        {
            add { this.add_onplay(value); }
            remove { this.remove_onplay(value); }
        }

        public void add_onstop(IMMSeqMgrEvents_onstopEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                IMMSeqMgrEvents_SinkHelper helper = new IMMSeqMgrEvents_SinkHelper();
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

        public void remove_onstop(IMMSeqMgrEvents_onstopEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    IMMSeqMgrEvents_SinkHelper helper = (IMMSeqMgrEvents_SinkHelper) this.m_aEventSinkHelpers[index];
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

        event IMMSeqMgrEvents_onstopEventHandler IMMSeqMgrEvents_Event.onstop
        {
            add { this.add_onstop(value); }
            remove { this.remove_onstop(value); }
        }

        public void add_onpause(IMMSeqMgrEvents_onpauseEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                IMMSeqMgrEvents_SinkHelper helper = new IMMSeqMgrEvents_SinkHelper();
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

        public void remove_onpause(IMMSeqMgrEvents_onpauseEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    IMMSeqMgrEvents_SinkHelper helper = (IMMSeqMgrEvents_SinkHelper) this.m_aEventSinkHelpers[index];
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

        event IMMSeqMgrEvents_onpauseEventHandler IMMSeqMgrEvents_Event.onpause
        {
            add { this.add_onpause(value); }
            remove { this.remove_onpause(value); }
        }

        public void add_onseek(IMMSeqMgrEvents_onseekEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                IMMSeqMgrEvents_SinkHelper helper = new IMMSeqMgrEvents_SinkHelper();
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

        public void remove_onseek(IMMSeqMgrEvents_onseekEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    IMMSeqMgrEvents_SinkHelper helper = (IMMSeqMgrEvents_SinkHelper) this.m_aEventSinkHelpers[index];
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

        event IMMSeqMgrEvents_onseekEventHandler IMMSeqMgrEvents_Event.onseek
        {
            add { this.add_onseek(value); }
            remove { this.remove_onseek(value); }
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
                    foreach (IMMSeqMgrEvents_SinkHelper helper in this.m_aEventSinkHelpers)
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
