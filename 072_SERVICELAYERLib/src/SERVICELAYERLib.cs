namespace SERVICELAYERLib {
    using System.Runtime.InteropServices;

    [ComEventInterface(typeof(ISLDeviceListNotify), typeof(ISLDeviceListNotify_EventProvider)), ComVisible(false)]
    public interface ISLDeviceListNotify_Event {
        event ISLDeviceListNotify_DeviceListChangedEventHandler DeviceListChanged;
    }

    sealed partial class ISLDeviceListNotify_EventProvider {
        event ISLDeviceListNotify_DeviceListChangedEventHandler ISLDeviceListNotify_Event.DeviceListChanged {
            add { this.add_DeviceListChanged(value); }
            remove { this.remove_DeviceListChanged(value); }
        }

        ~ISLDeviceListNotify_EventProvider() {
            System.Threading.Monitor.Enter(this);
            try {
                if (m_ConnectionPoint != null) {
                    foreach (ISLDeviceListNotify_SinkHelper sinkhelper in m_aEventSinkHelpers) {
                        m_ConnectionPoint.Unadvise(sinkhelper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(m_ConnectionPoint);
                    m_ConnectionPoint = null;
                    m_aEventSinkHelpers = null;
                }
            }
            catch (System.Exception) {
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
    }

    [ComEventInterface(typeof(ISLMediaControlNotify), typeof(ISLMediaControlNotify_EventProvider)), ComVisible(false)]
    public interface ISLMediaControlNotify_Event {
        event ISLMediaControlNotify_MediumRemovedEventHandler MediumRemoved;
        event ISLMediaControlNotify_MediumAddedEventHandler MediumAdded;
    }

    sealed partial class ISLMediaControlNotify_EventProvider {
        event ISLMediaControlNotify_MediumRemovedEventHandler ISLMediaControlNotify_Event.MediumRemoved {
            add { this.add_MediumRemoved(value); }
            remove { this.remove_MediumRemoved(value); }
        }

        event ISLMediaControlNotify_MediumAddedEventHandler ISLMediaControlNotify_Event.MediumAdded {
            add { this.add_MediumAdded(value); }
            remove { this.remove_MediumAdded(value); }
        }

        ~ISLMediaControlNotify_EventProvider() {
            System.Threading.Monitor.Enter(this);
            try {
                if (m_ConnectionPoint != null) {
                    foreach (ISLMediaControlNotify_SinkHelper sinkhelper in m_aEventSinkHelpers) {
                        m_ConnectionPoint.Unadvise(sinkhelper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(m_ConnectionPoint);
                    m_ConnectionPoint = null;
                    m_aEventSinkHelpers = null;
                }
            }
            catch (System.Exception) {
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
    }

    /// <summary>
    /// Coclass interface; it takes the Guid of ISLDeviceList, SLDeviceListClass's default interface.
    /// </summary>
    [ComImport, Guid("7CC6699D-AC97-4505-A8AA-9CD223FF159E"), CoClass(typeof(SLDeviceListClass))]
    public interface SLDeviceList : ISLDeviceList, ISLDeviceListNotify_Event {
    }

    /// <summary>
    /// Coclass interface; it takes the Guid of ISLMediaControl, SLMediaControlClass's default interface.
    /// </summary>
    [ComImport, Guid("EDE36A40-258A-4982-AD8B-CC61C334C86D"), CoClass(typeof(SLMediaControlClass))]
    public interface SLMediaControl : ISLMediaControl, ISLMediaControlNotify_Event {
    }

    /// <summary>
    /// Coclass interface; it takes the Guid of ISLService, SLServiceClass's default interface.
    /// </summary>
    [ComImport, Guid("D9765202-9699-4B14-816C-2AB994DABE9B"), CoClass(typeof(SLServiceClass))]
    public interface SLService : ISLService {
    }

    /// <summary>
    /// Coclass interface; it takes the Guid of ISLServiceProvider, SLServiceProviderClass's default interface.
    /// </summary>
    [ComImport, Guid("BB508E5E-4BF5-491E-AEA7-C96109A67C1D"), CoClass(typeof(SLServiceProviderClass))]
    public interface SLServiceProvider : ISLServiceProvider {
    }
}
