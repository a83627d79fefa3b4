namespace DAExpressLib
{
    using System;
    using System.Collections;
    using System.Runtime.InteropServices;
    using System.Threading;

    internal sealed class IMMSeqEvents_EventProvider : IMMSeqEvents_Event, IDisposable
    {
        private UCOMIConnectionPoint m_ConnectionPoint;
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        private ArrayList m_aEventSinkHelpers;

        public IMMSeqEvents_EventProvider(object container)
        {
            this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer) container;
        }

        private void Init()
        {
            UCOMIConnectionPoint pCP = null;
            Guid iIDEventsGuid = new Guid(new byte[]
            {
                0xB2, 0x1D, 0x24, 0x4F, 0x9F, 0xEE, 0xD0, 0x11,
                0x98, 0x24, 0x00, 0x60, 0x97, 0xC9, 0x9E, 0x51
            });
            this.m_ConnectionPointContainer.FindConnectionPoint(ref iIDEventsGuid, out pCP);
            this.m_ConnectionPoint = pCP;
            this.m_aEventSinkHelpers = new ArrayList();
        }

        public void add_onplay(IMMSeqEvents_onplayEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                IMMSeqEvents_SinkHelper helper = new IMMSeqEvents_SinkHelper();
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

        public void remove_onplay(IMMSeqEvents_onplayEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    IMMSeqEvents_SinkHelper helper = (IMMSeqEvents_SinkHelper) this.m_aEventSinkHelpers[index];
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

        event IMMSeqEvents_onplayEventHandler IMMSeqEvents_Event.onplay
        {
            add { this.add_onplay(value); }
            remove { this.remove_onplay(value); }
        }

        public void add_onstop(IMMSeqEvents_onstopEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                IMMSeqEvents_SinkHelper helper = new IMMSeqEvents_SinkHelper();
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

        public void remove_onstop(IMMSeqEvents_onstopEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    IMMSeqEvents_SinkHelper helper = (IMMSeqEvents_SinkHelper) this.m_aEventSinkHelpers[index];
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

        event IMMSeqEvents_onstopEventHandler IMMSeqEvents_Event.onstop
        {
            add { this.add_onstop(value); }
            remove { this.remove_onstop(value); }
        }

        public void add_onpause(IMMSeqEvents_onpauseEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                IMMSeqEvents_SinkHelper helper = new IMMSeqEvents_SinkHelper();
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

        public void remove_onpause(IMMSeqEvents_onpauseEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    IMMSeqEvents_SinkHelper helper = (IMMSeqEvents_SinkHelper) this.m_aEventSinkHelpers[index];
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

        event IMMSeqEvents_onpauseEventHandler IMMSeqEvents_Event.onpause
        {
            add { this.add_onpause(value); }
            remove { this.remove_onpause(value); }
        }

        public void add_onseek(IMMSeqEvents_onseekEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                IMMSeqEvents_SinkHelper helper = new IMMSeqEvents_SinkHelper();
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

        public void remove_onseek(IMMSeqEvents_onseekEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    IMMSeqEvents_SinkHelper helper = (IMMSeqEvents_SinkHelper) this.m_aEventSinkHelpers[index];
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

        event IMMSeqEvents_onseekEventHandler IMMSeqEvents_Event.onseek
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
                    foreach (IMMSeqEvents_SinkHelper helper in this.m_aEventSinkHelpers)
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
