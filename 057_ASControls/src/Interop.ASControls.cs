/*
 * Receives notification calls through the DInstallEngineCtlEvents interface and forwards each one,
 * with its arguments unchanged, to a delegate stored in a matching public field. A method whose
 * delegate field is null returns without doing anything, so a caller can set handlers for only the
 * notifications it needs. The internal constructor starts every delegate field at null and
 * m_dwCookie at zero. Nothing in this class reads or changes the cookie afterwards, so any other
 * value comes from code outside the class writing to that public field.
 */
namespace ASControls {
    using System.Runtime.InteropServices;

    /// <summary>
    /// With ClassInterfaceType.None no class interface is generated for COM, so COM clients reach
    /// this object only through the interfaces it implements, here DInstallEngineCtlEvents.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class DInstallEngineCtlEvents_SinkHelper : DInstallEngineCtlEvents {
        /// <summary>
        /// There is one delegate field per interface method. Each is public, so a handler assigned
        /// or cleared elsewhere is used by the next call to that method. A combined delegate runs
        /// every handler it holds, in order.
        /// </summary>
        public DInstallEngineCtlEvents_OnStartInstallExEventHandler m_OnStartInstallExDelegate;
        public DInstallEngineCtlEvents_OnComponentProgressEventHandler m_OnComponentProgressDelegate;
        public DInstallEngineCtlEvents_OnCheckFreeSpaceEventHandler m_OnCheckFreeSpaceDelegate;
        public DInstallEngineCtlEvents_OnEngineProblemEventHandler m_OnEngineProblemDelegate;
        public DInstallEngineCtlEvents_OnStopInstallEventHandler m_OnStopInstallDelegate;
        public DInstallEngineCtlEvents_OnStopComponentEventHandler m_OnStopComponentDelegate;
        public DInstallEngineCtlEvents_OnStartComponentEventHandler m_OnStartComponentDelegate;
        public DInstallEngineCtlEvents_OnStartInstallEventHandler m_OnStartInstallDelegate;
        public DInstallEngineCtlEvents_OnEngineStatusChangeEventHandler m_OnEngineStatusChangeDelegate;
        public DInstallEngineCtlEvents_OnProgressEventHandler m_OnProgressDelegate;
        public DInstallEngineCtlEvents_OnReadyStateChangeEventHandler m_OnReadyStateChangeDelegate;

        /// <summary>
        /// The constructor sets this to zero, and no member here reads it.
        /// </summary>
        public int m_dwCookie;

        /// <summary>
        /// Nothing here catches exceptions, so an exception thrown by the handler passes out of
        /// this method to whoever raised the notification.
        /// </summary>
        public void OnStartInstallEx(int installMode, int dwTotalSize) {
            if ((m_OnStartInstallExDelegate != null)) {
                m_OnStartInstallExDelegate(installMode, dwTotalSize);
            }
        }

        public void OnComponentProgress(string bstrComponentName, int dwStatus, string bstrStatusText, string bstrUrl, int dwBytesTransferred, int dwTotalSize) {
            if ((m_OnComponentProgressDelegate != null)) {
                m_OnComponentProgressDelegate(bstrComponentName, dwStatus, bstrStatusText, bstrUrl, dwBytesTransferred, dwTotalSize);
            }
        }

        /// <summary>
        /// Unused1 and Unused2 are passed to the handler as received, like every other argument.
        /// </summary>
        public void OnCheckFreeSpace(string driveLetter, int dwDriveSize, string Unused1, int dwNeededSize, string Unused2, int dwDistSize) {
            if ((m_OnCheckFreeSpaceDelegate != null)) {
                m_OnCheckFreeSpaceDelegate(driveLetter, dwDriveSize, Unused1, dwNeededSize, Unused2, dwDistSize);
            }
        }

        public void OnEngineProblem(int problemType) {
            if ((m_OnEngineProblemDelegate != null)) {
                m_OnEngineProblemDelegate(problemType);
            }
        }

        public void OnStopInstall(int stopReason, string bstrCustomMessage, int winError) {
            if ((m_OnStopInstallDelegate != null)) {
                m_OnStopInstallDelegate(stopReason, bstrCustomMessage, winError);
            }
        }

        /// <summary>
        /// hResult___2 and Unused are forwarded as received, like the other arguments.
        /// </summary>
        public void OnStopComponent(string bstrComponentName, int stopReason, int hResult___2, string Unused, int dwCABResult) {
            if ((m_OnStopComponentDelegate != null)) {
                m_OnStopComponentDelegate(bstrComponentName, stopReason, hResult___2, Unused, dwCABResult);
            }
        }

        public void OnStartComponent(string bstrComponentName, int component, string bstrVersion) {
            if ((m_OnStartComponentDelegate != null)) {
                m_OnStartComponentDelegate(bstrComponentName, component, bstrVersion);
            }
        }

        public void OnStartInstall(int stage) {
            if ((m_OnStartInstallDelegate != null)) {
                m_OnStartInstallDelegate(stage);
            }
        }

        public void OnEngineStatusChange(int Reserved, int newStatus) {
            if ((m_OnEngineStatusChangeDelegate != null)) {
                m_OnEngineStatusChangeDelegate(Reserved, newStatus);
            }
        }

        public void OnProgress(int dwProgress) {
            if ((m_OnProgressDelegate != null)) {
                m_OnProgressDelegate(dwProgress);
            }
        }

        public void OnReadyStateChange(int newState) {
            if ((m_OnReadyStateChangeDelegate != null)) {
                m_OnReadyStateChangeDelegate(newState);
            }
        }

        /// <summary>
        /// Because the constructor is internal, only code in the same assembly can create a sink.
        /// These assignments give the same values the runtime would give by default, so every
        /// notification is ignored until a delegate is set.
        /// </summary>
        internal DInstallEngineCtlEvents_SinkHelper() {
            this.m_dwCookie = 0;
            this.m_OnStartInstallExDelegate = null;
            this.m_OnComponentProgressDelegate = null;
            this.m_OnCheckFreeSpaceDelegate = null;
            this.m_OnEngineProblemDelegate = null;
            this.m_OnStopInstallDelegate = null;
            this.m_OnStopComponentDelegate = null;
            this.m_OnStartComponentDelegate = null;
            this.m_OnStartInstallDelegate = null;
            this.m_OnEngineStatusChangeDelegate = null;
            this.m_OnProgressDelegate = null;
            this.m_OnReadyStateChangeDelegate = null;
        }
    }
}
