namespace STTNGS3A_SLib
{
    using System;
    using System.Collections;
    using System.Runtime.InteropServices;
    using System.Threading;

    // The code gives no Guid for INetworkNotify and IPhoneInfoNotify, nor any member of the enums
    // and of Tone: they are declared with what the part's own code calls. The methods are the sink
    // helpers' own.
    public interface INetworkNotify
    {
        void AvailableNetworksResponce(int a, NETWORK_REG_STATUS b, bool c, string d, int e);

        void NetworkSelectResponce(NETWORK_REG_STATUS a, NETWORK_SELECTION_MODE b, short c, short d, int e, string f, int g);

        void RegisterationStatusChange(NETWORK_REG_STATUS a, NETWORK_SELECTION_MODE b, short c, short d, int e, string f);

        void SignalStrengthChanges(int a);
    }

    public interface IPhoneInfoNotify
    {
        void BatteryNotify(int a, bool b);

        void DeviceNotify(DevNotifyOpt a);
    }

    public interface Tone
    {
    }

    public enum NETWORK_REG_STATUS
    {
    }

    public enum NETWORK_SELECTION_MODE
    {
    }

    public delegate void INetworkNotify_AvailableNetworksResponceEventHandler(int a, NETWORK_REG_STATUS b, bool c, string d, int e);

    public delegate void INetworkNotify_NetworkSelectResponceEventHandler(NETWORK_REG_STATUS a, NETWORK_SELECTION_MODE b, short c, short d, int e, string f, int g);

    public delegate void INetworkNotify_RegisterationStatusChangeEventHandler(NETWORK_REG_STATUS a, NETWORK_SELECTION_MODE b, short c, short d, int e, string f);

    public delegate void INetworkNotify_SignalStrengthChangesEventHandler(int a);

    public delegate void IPhoneInfoNotify_BatteryNotifyEventHandler(int a, bool b);

    public delegate void IPhoneInfoNotify_DeviceNotifyEventHandler(DevNotifyOpt a);

    [ComEventInterface(typeof(IAOCNotify), typeof(IAOCNotify_EventProvider))]
    [ComVisible(false)]
    public interface IAOCNotify_Event
    {
        event IAOCNotify_IntervalSetEventHandler IntervalSet;
    }

    internal sealed class IAOCNotify_EventProvider : IAOCNotify_Event, IDisposable
    {
        event IAOCNotify_IntervalSetEventHandler IAOCNotify_Event.IntervalSet
        {
            add { this.add_IntervalSet(value); }
            remove { this.remove_IntervalSet(value); }
        }

        public void add_IntervalSet(IAOCNotify_IntervalSetEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                IAOCNotify_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new IAOCNotify_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_IntervalSetDelegate = handler;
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
                    foreach (IAOCNotify_SinkHelper helper in this.m_aEventSinkHelpers)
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
                0x60, 0x6C, 0xCF, 0x03, 0x67, 0xAC, 0xD2, 0x11,
                0xB1, 0xFE, 0x00, 0x60, 0x97, 0x7D, 0x86, 0xE2
            });
            this.m_ConnectionPointContainer.FindConnectionPoint(ref iIDEventsGuid, out pCP);
            this.m_ConnectionPoint = pCP;
            this.m_aEventSinkHelpers = new ArrayList();
        }

        public void remove_IntervalSet(IAOCNotify_IntervalSetEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                IAOCNotify_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (IAOCNotify_SinkHelper) this.m_aEventSinkHelpers[index];
                        if ((helper.m_IntervalSetDelegate != null) && helper.m_IntervalSetDelegate.Equals(handler))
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

        public IAOCNotify_EventProvider(object container)
        {
            this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer) container;
        }

        private UCOMIConnectionPoint m_ConnectionPoint;
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        private ArrayList m_aEventSinkHelpers;
    }

    [ComEventInterface(typeof(INetworkNotify), typeof(INetworkNotify_EventProvider))]
    [ComVisible(false)]
    public interface INetworkNotify_Event
    {
        event INetworkNotify_AvailableNetworksResponceEventHandler AvailableNetworksResponce;

        event INetworkNotify_NetworkSelectResponceEventHandler NetworkSelectResponce;

        event INetworkNotify_RegisterationStatusChangeEventHandler RegisterationStatusChange;

        event INetworkNotify_SignalStrengthChangesEventHandler SignalStrengthChanges;
    }

    internal sealed class INetworkNotify_EventProvider : INetworkNotify_Event, IDisposable
    {
        event INetworkNotify_AvailableNetworksResponceEventHandler INetworkNotify_Event.AvailableNetworksResponce
        {
            add { this.add_AvailableNetworksResponce(value); }
            remove { this.remove_AvailableNetworksResponce(value); }
        }

        event INetworkNotify_NetworkSelectResponceEventHandler INetworkNotify_Event.NetworkSelectResponce
        {
            add { this.add_NetworkSelectResponce(value); }
            remove { this.remove_NetworkSelectResponce(value); }
        }

        event INetworkNotify_RegisterationStatusChangeEventHandler INetworkNotify_Event.RegisterationStatusChange
        {
            add { this.add_RegisterationStatusChange(value); }
            remove { this.remove_RegisterationStatusChange(value); }
        }

        event INetworkNotify_SignalStrengthChangesEventHandler INetworkNotify_Event.SignalStrengthChanges
        {
            add { this.add_SignalStrengthChanges(value); }
            remove { this.remove_SignalStrengthChanges(value); }
        }

        public void add_AvailableNetworksResponce(INetworkNotify_AvailableNetworksResponceEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                INetworkNotify_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new INetworkNotify_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_AvailableNetworksResponceDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void add_NetworkSelectResponce(INetworkNotify_NetworkSelectResponceEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                INetworkNotify_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new INetworkNotify_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_NetworkSelectResponceDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void add_RegisterationStatusChange(INetworkNotify_RegisterationStatusChangeEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                INetworkNotify_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new INetworkNotify_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_RegisterationStatusChangeDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void add_SignalStrengthChanges(INetworkNotify_SignalStrengthChangesEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                INetworkNotify_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new INetworkNotify_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_SignalStrengthChangesDelegate = handler;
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
                    foreach (INetworkNotify_SinkHelper helper in this.m_aEventSinkHelpers)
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
            Guid iIDEventsGuid = typeof(INetworkNotify).GUID;
            this.m_ConnectionPointContainer.FindConnectionPoint(ref iIDEventsGuid, out pCP);
            this.m_ConnectionPoint = pCP;
            this.m_aEventSinkHelpers = new ArrayList();
        }

        public void remove_AvailableNetworksResponce(INetworkNotify_AvailableNetworksResponceEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                INetworkNotify_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (INetworkNotify_SinkHelper) this.m_aEventSinkHelpers[index];
                        if ((helper.m_AvailableNetworksResponceDelegate != null) && helper.m_AvailableNetworksResponceDelegate.Equals(handler))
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

        public void remove_NetworkSelectResponce(INetworkNotify_NetworkSelectResponceEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                INetworkNotify_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (INetworkNotify_SinkHelper) this.m_aEventSinkHelpers[index];
                        if ((helper.m_NetworkSelectResponceDelegate != null) && helper.m_NetworkSelectResponceDelegate.Equals(handler))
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

        public void remove_RegisterationStatusChange(INetworkNotify_RegisterationStatusChangeEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                INetworkNotify_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (INetworkNotify_SinkHelper) this.m_aEventSinkHelpers[index];
                        if ((helper.m_RegisterationStatusChangeDelegate != null) && helper.m_RegisterationStatusChangeDelegate.Equals(handler))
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

        public void remove_SignalStrengthChanges(INetworkNotify_SignalStrengthChangesEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                INetworkNotify_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (INetworkNotify_SinkHelper) this.m_aEventSinkHelpers[index];
                        if ((helper.m_SignalStrengthChangesDelegate != null) && helper.m_SignalStrengthChangesDelegate.Equals(handler))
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

        public INetworkNotify_EventProvider(object container)
        {
            this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer) container;
        }

        private UCOMIConnectionPoint m_ConnectionPoint;
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        private ArrayList m_aEventSinkHelpers;
    }

    [ComEventInterface(typeof(IPhoneInfoNotify), typeof(IPhoneInfoNotify_EventProvider))]
    [ComVisible(false)]
    public interface IPhoneInfoNotify_Event
    {
        event IPhoneInfoNotify_BatteryNotifyEventHandler BatteryNotify;

        event IPhoneInfoNotify_DeviceNotifyEventHandler DeviceNotify;
    }

    internal sealed class IPhoneInfoNotify_EventProvider : IPhoneInfoNotify_Event, IDisposable
    {
        event IPhoneInfoNotify_BatteryNotifyEventHandler IPhoneInfoNotify_Event.BatteryNotify
        {
            add { this.add_BatteryNotify(value); }
            remove { this.remove_BatteryNotify(value); }
        }

        event IPhoneInfoNotify_DeviceNotifyEventHandler IPhoneInfoNotify_Event.DeviceNotify
        {
            add { this.add_DeviceNotify(value); }
            remove { this.remove_DeviceNotify(value); }
        }

        public void add_BatteryNotify(IPhoneInfoNotify_BatteryNotifyEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                IPhoneInfoNotify_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new IPhoneInfoNotify_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_BatteryNotifyDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void add_DeviceNotify(IPhoneInfoNotify_DeviceNotifyEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                IPhoneInfoNotify_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new IPhoneInfoNotify_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_DeviceNotifyDelegate = handler;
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
                    foreach (IPhoneInfoNotify_SinkHelper helper in this.m_aEventSinkHelpers)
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
            Guid iIDEventsGuid = typeof(IPhoneInfoNotify).GUID;
            this.m_ConnectionPointContainer.FindConnectionPoint(ref iIDEventsGuid, out pCP);
            this.m_ConnectionPoint = pCP;
            this.m_aEventSinkHelpers = new ArrayList();
        }

        public void remove_BatteryNotify(IPhoneInfoNotify_BatteryNotifyEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                IPhoneInfoNotify_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (IPhoneInfoNotify_SinkHelper) this.m_aEventSinkHelpers[index];
                        if ((helper.m_BatteryNotifyDelegate != null) && helper.m_BatteryNotifyDelegate.Equals(handler))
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

        public void remove_DeviceNotify(IPhoneInfoNotify_DeviceNotifyEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                IPhoneInfoNotify_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (IPhoneInfoNotify_SinkHelper) this.m_aEventSinkHelpers[index];
                        if ((helper.m_DeviceNotifyDelegate != null) && helper.m_DeviceNotifyDelegate.Equals(handler))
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

        public IPhoneInfoNotify_EventProvider(object container)
        {
            this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer) container;
        }

        private UCOMIConnectionPoint m_ConnectionPoint;
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        private ArrayList m_aEventSinkHelpers;
    }
}
