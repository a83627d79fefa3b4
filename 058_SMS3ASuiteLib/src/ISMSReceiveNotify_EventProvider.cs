namespace SMS3ASuiteLib
{
    using System;
    using System.Collections;
    using System.Runtime.InteropServices;
    using System.Threading;

    // Coclass interfaces: each carries the Guid of its class's default interface. The code gives no
    // Guid or members for GMSPicture.
    [ComImport, Guid("3369A2C4-E58F-11D1-B1FC-006097838405"), CoClass(typeof(SMS_SuiteAdapterClass))]
    public interface SMS_SuiteAdapter : ISMSSend, ISMSReceiveNotify_Event
    {
    }

    [ComImport, Guid("3369A2C5-E58F-11D1-B1FC-006097838405"), CoClass(typeof(ShortMessageClass))]
    public interface ShortMessage : IShortMessage
    {
    }

    public interface GMSPicture
    {
    }

    // The events the class raises through ISMSReceiveNotify, bound by the runtime.
    public partial class SMS_SuiteAdapterClass
    {
        public virtual extern event ISMSReceiveNotify_ShortMsgReceivedEventHandler ShortMsgReceived;

        public virtual extern event ISMSReceiveNotify_SMSMemoryFullEventHandler SMSMemoryFull;

        public virtual extern event ISMSReceiveNotify_ShortMsgSentEventHandler ShortMsgSent;
    }

    [ComEventInterface(typeof(ISMSReceiveNotify), typeof(ISMSReceiveNotify_EventProvider))]
    [ComVisible(false)]
    public interface ISMSReceiveNotify_Event
    {
        event ISMSReceiveNotify_ShortMsgReceivedEventHandler ShortMsgReceived;

        event ISMSReceiveNotify_SMSMemoryFullEventHandler SMSMemoryFull;

        event ISMSReceiveNotify_ShortMsgSentEventHandler ShortMsgSent;
    }

    internal sealed class ISMSReceiveNotify_EventProvider : ISMSReceiveNotify_Event, IDisposable
    {
        event ISMSReceiveNotify_ShortMsgReceivedEventHandler ISMSReceiveNotify_Event.ShortMsgReceived
        {
            add { this.add_ShortMsgReceived(value); }
            remove { this.remove_ShortMsgReceived(value); }
        }

        event ISMSReceiveNotify_SMSMemoryFullEventHandler ISMSReceiveNotify_Event.SMSMemoryFull
        {
            add { this.add_SMSMemoryFull(value); }
            remove { this.remove_SMSMemoryFull(value); }
        }

        event ISMSReceiveNotify_ShortMsgSentEventHandler ISMSReceiveNotify_Event.ShortMsgSent
        {
            add { this.add_ShortMsgSent(value); }
            remove { this.remove_ShortMsgSent(value); }
        }

        public void add_ShortMsgReceived(ISMSReceiveNotify_ShortMsgReceivedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                ISMSReceiveNotify_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new ISMSReceiveNotify_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_ShortMsgReceivedDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void add_SMSMemoryFull(ISMSReceiveNotify_SMSMemoryFullEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                ISMSReceiveNotify_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new ISMSReceiveNotify_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_SMSMemoryFullDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void add_ShortMsgSent(ISMSReceiveNotify_ShortMsgSentEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                ISMSReceiveNotify_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new ISMSReceiveNotify_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_ShortMsgSentDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void Dispose()
        {
            this.Finalize();
            GC.SuppressFinalize(this);
        }

        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (ISMSReceiveNotify_SinkHelper helper in this.m_aEventSinkHelpers)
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

        private void Init()
        {
            UCOMIConnectionPoint pCP = null;
            Guid iIDEventsGuid = new Guid(new byte[]
            {
                0x03, 0xD4, 0xC2, 0x0E, 0xBC, 0xE8, 0xD1, 0x11,
                0xB1, 0xFC, 0x00, 0x60, 0x97, 0x83, 0x84, 0x05
            });
            this.m_ConnectionPointContainer.FindConnectionPoint(ref iIDEventsGuid, out pCP);
            this.m_ConnectionPoint = pCP;
            this.m_aEventSinkHelpers = new ArrayList();
        }

        public void remove_ShortMsgReceived(ISMSReceiveNotify_ShortMsgReceivedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                ISMSReceiveNotify_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (ISMSReceiveNotify_SinkHelper) this.m_aEventSinkHelpers[index];
                        if ((helper.m_ShortMsgReceivedDelegate != null) && helper.m_ShortMsgReceivedDelegate.Equals(handler))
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
                        index++;
                    }
                    while (index < count);
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_SMSMemoryFull(ISMSReceiveNotify_SMSMemoryFullEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                ISMSReceiveNotify_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (ISMSReceiveNotify_SinkHelper) this.m_aEventSinkHelpers[index];
                        if ((helper.m_SMSMemoryFullDelegate != null) && helper.m_SMSMemoryFullDelegate.Equals(handler))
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
                        index++;
                    }
                    while (index < count);
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_ShortMsgSent(ISMSReceiveNotify_ShortMsgSentEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                ISMSReceiveNotify_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (ISMSReceiveNotify_SinkHelper) this.m_aEventSinkHelpers[index];
                        if ((helper.m_ShortMsgSentDelegate != null) && helper.m_ShortMsgSentDelegate.Equals(handler))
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
                        index++;
                    }
                    while (index < count);
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public ISMSReceiveNotify_EventProvider(object container)
        {
            this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer) container;
        }

        private UCOMIConnectionPoint m_ConnectionPoint;
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        private ArrayList m_aEventSinkHelpers;
    }
}
