namespace Oxygen {
    using System.Runtime.InteropServices;

    [ComEventInterface(typeof(IMobileEvents), typeof(IMobileEvents_EventProvider)), ComVisible(false)]
    public interface IMobileEvents_Event {
        event IMobileEvents_OnSMSMessageReceivedEventHandler OnSMSMessageReceived;
        event IMobileEvents_OnSMSReportReceivedEventHandler OnSMSReportReceived;
        event IMobileEvents_OnOpenEventHandler OnOpen;
        event IMobileEvents_OnConnectionErrorEventHandler OnConnectionError;
        event IMobileEvents_OnCloseEventHandler OnClose;
        event IMobileEvents_OnSMSMessageSendEventHandler OnSMSMessageSend;
        event IMobileEvents_OnFileUploadEventHandler OnFileUpload;
        event IMobileEvents_OnFileDownloadEventHandler OnFileDownload;
    }

    internal sealed partial class IMobileEvents_EventProvider {
        event IMobileEvents_OnSMSMessageReceivedEventHandler IMobileEvents_Event.OnSMSMessageReceived {
            add { this.add_OnSMSMessageReceived(value); }
            remove { this.remove_OnSMSMessageReceived(value); }
        }

        event IMobileEvents_OnSMSReportReceivedEventHandler IMobileEvents_Event.OnSMSReportReceived {
            add { this.add_OnSMSReportReceived(value); }
            remove { this.remove_OnSMSReportReceived(value); }
        }

        event IMobileEvents_OnOpenEventHandler IMobileEvents_Event.OnOpen {
            add { this.add_OnOpen(value); }
            remove { this.remove_OnOpen(value); }
        }

        event IMobileEvents_OnConnectionErrorEventHandler IMobileEvents_Event.OnConnectionError {
            add { this.add_OnConnectionError(value); }
            remove { this.remove_OnConnectionError(value); }
        }

        event IMobileEvents_OnCloseEventHandler IMobileEvents_Event.OnClose {
            add { this.add_OnClose(value); }
            remove { this.remove_OnClose(value); }
        }

        event IMobileEvents_OnSMSMessageSendEventHandler IMobileEvents_Event.OnSMSMessageSend {
            add { this.add_OnSMSMessageSend(value); }
            remove { this.remove_OnSMSMessageSend(value); }
        }

        event IMobileEvents_OnFileUploadEventHandler IMobileEvents_Event.OnFileUpload {
            add { this.add_OnFileUpload(value); }
            remove { this.remove_OnFileUpload(value); }
        }

        event IMobileEvents_OnFileDownloadEventHandler IMobileEvents_Event.OnFileDownload {
            add { this.add_OnFileDownload(value); }
            remove { this.remove_OnFileDownload(value); }
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize() {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_ConnectionPoint != null) {
                    foreach (IMobileEvents_SinkHelper helper in this.m_aEventSinkHelpers) {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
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
    /// Coclass interface; it takes the Guid of IMobile, MobileClass's default interface.
    /// </summary>
    [ComImport, Guid("8AB0F568-2CAE-4587-8AC3-85B6435CC3F0"), CoClass(typeof(MobileClass))]
    public interface Mobile : IMobile, IMobileEvents_Event {
    }
}
