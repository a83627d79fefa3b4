namespace UPLOADMANAGERLib {
    using System.Runtime.InteropServices;

    [ComEventInterface(typeof(DMPCUploadEvents), typeof(DMPCUploadEvents_EventProvider)), ComVisible(false)]
    public interface DMPCUploadEvents_Event {
        event DMPCUploadEvents_onStatusChangeEventHandler onStatusChange;
        event DMPCUploadEvents_onProgressChangeEventHandler onProgressChange;
    }

    internal sealed partial class DMPCUploadEvents_EventProvider {
        event DMPCUploadEvents_onStatusChangeEventHandler DMPCUploadEvents_Event.onStatusChange {
            add { this.add_onStatusChange(value); }
            remove { this.remove_onStatusChange(value); }
        }

        event DMPCUploadEvents_onProgressChangeEventHandler DMPCUploadEvents_Event.onProgressChange {
            add { this.add_onProgressChange(value); }
            remove { this.remove_onProgressChange(value); }
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize() {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_ConnectionPoint != null) {
                    foreach (DMPCUploadEvents_SinkHelper helper in this.m_aEventSinkHelpers) {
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
    /// Coclass interface; it takes the Guid of IMPCUpload, MPCUploadClass's default interface.
    /// </summary>
    [ComImport(), Guid("8E82AD13-D1A3-11D2-9374-00C04F72DAF7"), CoClass(typeof(MPCUploadClass))]
    public interface MPCUpload : IMPCUpload {
    }

    /// <summary>
    /// Coclass interface; it takes the Guid of IMPCUploadJob, MPCUploadJobClass's default interface.
    /// </summary>
    [ComImport(), Guid("8E82AD10-D1A3-11D2-9374-00C04F72DAF7"), CoClass(typeof(MPCUploadJobClass))]
    public interface MPCUploadJob : IMPCUploadJob, DMPCUploadEvents_Event {
    }

    /// <summary>
    /// Coclass interface; it takes the Guid of IMPCUpload, MPCUploadRealClass's default interface.
    /// </summary>
    [ComImport(), Guid("8E82AD13-D1A3-11D2-9374-00C04F72DAF7"), CoClass(typeof(MPCUploadRealClass))]
    public interface MPCUploadReal : IMPCUpload {
    }
}
