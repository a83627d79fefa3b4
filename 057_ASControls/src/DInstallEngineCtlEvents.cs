namespace ASControls {
    using System;
    using System.Collections;
    using System.Runtime.InteropServices;
    using System.Threading;

    // The code gives neither a Guid nor DispIds for this interface: its methods are the sink
    // helper's, and the provider asks for the Guid the runtime gives it.
    public interface DInstallEngineCtlEvents {
        void OnStartInstallEx(int installMode, int dwTotalSize);

        void OnComponentProgress(string bstrComponentName, int dwStatus, string bstrStatusText, string bstrUrl, int dwBytesTransferred, int dwTotalSize);

        void OnCheckFreeSpace(string driveLetter, int dwDriveSize, string Unused1, int dwNeededSize, string Unused2, int dwDistSize);

        void OnEngineProblem(int problemType);

        void OnStopInstall(int stopReason, string bstrCustomMessage, int winError);

        void OnStopComponent(string bstrComponentName, int stopReason, int hResult___2, string Unused, int dwCABResult);

        void OnStartComponent(string bstrComponentName, int component, string bstrVersion);

        void OnStartInstall(int stage);

        void OnEngineStatusChange(int Reserved, int newStatus);

        void OnProgress(int dwProgress);

        void OnReadyStateChange(int newState);
    }

    public delegate void DInstallEngineCtlEvents_OnStartInstallExEventHandler(int installMode, int dwTotalSize);

    public delegate void DInstallEngineCtlEvents_OnComponentProgressEventHandler(string bstrComponentName, int dwStatus, string bstrStatusText, string bstrUrl, int dwBytesTransferred, int dwTotalSize);

    public delegate void DInstallEngineCtlEvents_OnCheckFreeSpaceEventHandler(string driveLetter, int dwDriveSize, string Unused1, int dwNeededSize, string Unused2, int dwDistSize);

    public delegate void DInstallEngineCtlEvents_OnEngineProblemEventHandler(int problemType);

    public delegate void DInstallEngineCtlEvents_OnStopInstallEventHandler(int stopReason, string bstrCustomMessage, int winError);

    public delegate void DInstallEngineCtlEvents_OnStopComponentEventHandler(string bstrComponentName, int stopReason, int hResult___2, string Unused, int dwCABResult);

    public delegate void DInstallEngineCtlEvents_OnStartComponentEventHandler(string bstrComponentName, int component, string bstrVersion);

    public delegate void DInstallEngineCtlEvents_OnStartInstallEventHandler(int stage);

    public delegate void DInstallEngineCtlEvents_OnEngineStatusChangeEventHandler(int Reserved, int newStatus);

    public delegate void DInstallEngineCtlEvents_OnProgressEventHandler(int dwProgress);

    public delegate void DInstallEngineCtlEvents_OnReadyStateChangeEventHandler(int newState);

    [ComEventInterface(typeof(DInstallEngineCtlEvents), typeof(DInstallEngineCtlEvents_EventProvider))]
    [ComVisible(false)]
    public interface DInstallEngineCtlEvents_Event {
        event DInstallEngineCtlEvents_OnStartInstallExEventHandler OnStartInstallEx;

        event DInstallEngineCtlEvents_OnComponentProgressEventHandler OnComponentProgress;

        event DInstallEngineCtlEvents_OnCheckFreeSpaceEventHandler OnCheckFreeSpace;

        event DInstallEngineCtlEvents_OnEngineProblemEventHandler OnEngineProblem;

        event DInstallEngineCtlEvents_OnStopInstallEventHandler OnStopInstall;

        event DInstallEngineCtlEvents_OnStopComponentEventHandler OnStopComponent;

        event DInstallEngineCtlEvents_OnStartComponentEventHandler OnStartComponent;

        event DInstallEngineCtlEvents_OnStartInstallEventHandler OnStartInstall;

        event DInstallEngineCtlEvents_OnEngineStatusChangeEventHandler OnEngineStatusChange;

        event DInstallEngineCtlEvents_OnProgressEventHandler OnProgress;

        event DInstallEngineCtlEvents_OnReadyStateChangeEventHandler OnReadyStateChange;
    }

    internal sealed class DInstallEngineCtlEvents_EventProvider : DInstallEngineCtlEvents_Event, IDisposable {
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        private UCOMIConnectionPoint m_ConnectionPoint;
        private ArrayList m_aEventSinkHelpers;

        public DInstallEngineCtlEvents_EventProvider(object container) {
            this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer) container;
        }

        public event DInstallEngineCtlEvents_OnStartInstallExEventHandler OnStartInstallEx {
            add { this.Add(new DInstallEngineCtlEvents_SinkHelper { m_OnStartInstallExDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnStartInstallExDelegate != null) && helper.m_OnStartInstallExDelegate.Equals(value)); }
        }

        public event DInstallEngineCtlEvents_OnComponentProgressEventHandler OnComponentProgress {
            add { this.Add(new DInstallEngineCtlEvents_SinkHelper { m_OnComponentProgressDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnComponentProgressDelegate != null) && helper.m_OnComponentProgressDelegate.Equals(value)); }
        }

        public event DInstallEngineCtlEvents_OnCheckFreeSpaceEventHandler OnCheckFreeSpace {
            add { this.Add(new DInstallEngineCtlEvents_SinkHelper { m_OnCheckFreeSpaceDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnCheckFreeSpaceDelegate != null) && helper.m_OnCheckFreeSpaceDelegate.Equals(value)); }
        }

        public event DInstallEngineCtlEvents_OnEngineProblemEventHandler OnEngineProblem {
            add { this.Add(new DInstallEngineCtlEvents_SinkHelper { m_OnEngineProblemDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnEngineProblemDelegate != null) && helper.m_OnEngineProblemDelegate.Equals(value)); }
        }

        public event DInstallEngineCtlEvents_OnStopInstallEventHandler OnStopInstall {
            add { this.Add(new DInstallEngineCtlEvents_SinkHelper { m_OnStopInstallDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnStopInstallDelegate != null) && helper.m_OnStopInstallDelegate.Equals(value)); }
        }

        public event DInstallEngineCtlEvents_OnStopComponentEventHandler OnStopComponent {
            add { this.Add(new DInstallEngineCtlEvents_SinkHelper { m_OnStopComponentDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnStopComponentDelegate != null) && helper.m_OnStopComponentDelegate.Equals(value)); }
        }

        public event DInstallEngineCtlEvents_OnStartComponentEventHandler OnStartComponent {
            add { this.Add(new DInstallEngineCtlEvents_SinkHelper { m_OnStartComponentDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnStartComponentDelegate != null) && helper.m_OnStartComponentDelegate.Equals(value)); }
        }

        public event DInstallEngineCtlEvents_OnStartInstallEventHandler OnStartInstall {
            add { this.Add(new DInstallEngineCtlEvents_SinkHelper { m_OnStartInstallDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnStartInstallDelegate != null) && helper.m_OnStartInstallDelegate.Equals(value)); }
        }

        public event DInstallEngineCtlEvents_OnEngineStatusChangeEventHandler OnEngineStatusChange {
            add { this.Add(new DInstallEngineCtlEvents_SinkHelper { m_OnEngineStatusChangeDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnEngineStatusChangeDelegate != null) && helper.m_OnEngineStatusChangeDelegate.Equals(value)); }
        }

        public event DInstallEngineCtlEvents_OnProgressEventHandler OnProgress {
            add { this.Add(new DInstallEngineCtlEvents_SinkHelper { m_OnProgressDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnProgressDelegate != null) && helper.m_OnProgressDelegate.Equals(value)); }
        }

        public event DInstallEngineCtlEvents_OnReadyStateChangeEventHandler OnReadyStateChange {
            add { this.Add(new DInstallEngineCtlEvents_SinkHelper { m_OnReadyStateChangeDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnReadyStateChangeDelegate != null) && helper.m_OnReadyStateChangeDelegate.Equals(value)); }
        }

        private void Init() {
            UCOMIConnectionPoint connectionPoint = null;
            Guid eventsGuid = typeof(DInstallEngineCtlEvents).GUID;
            this.m_ConnectionPointContainer.FindConnectionPoint(ref eventsGuid, out connectionPoint);
            this.m_ConnectionPoint = connectionPoint;
            this.m_aEventSinkHelpers = new ArrayList();
        }

        // Advises a new sink that carries one handler; the cookie is kept for its Unadvise.
        private void Add(DInstallEngineCtlEvents_SinkHelper helper) {
            Monitor.Enter(this);
            try {
                if (this.m_ConnectionPoint == null) {
                    this.Init();
                }
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                Monitor.Exit(this);
            }
        }

        // Unadvises the first sink that holds the handler; the last one releases the connection point.
        private void Remove(Predicate<DInstallEngineCtlEvents_SinkHelper> holdsHandler) {
            Monitor.Enter(this);
            try {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++) {
                    DInstallEngineCtlEvents_SinkHelper helper = (DInstallEngineCtlEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if (holdsHandler(helper)) {
                        this.m_aEventSinkHelpers.RemoveAt(index);
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (count <= 1) {
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally {
                Monitor.Exit(this);
            }
        }

        public void Dispose() {
            Monitor.Enter(this);
            try {
                if (this.m_ConnectionPoint != null) {
                    foreach (DInstallEngineCtlEvents_SinkHelper helper in this.m_aEventSinkHelpers) {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (Exception) {
            }
            finally {
                Monitor.Exit(this);
            }
        }
    }
}
