namespace TVCLib {
    using System.Runtime.InteropServices;

    [ComEventInterface(typeof(_DTvcEvents), typeof(_DTvcEvents_EventProvider)), ComVisible(false)]
    public interface _DTvcEvents_Event {
        event _DTvcEvents_ServiceRequestEventHandler ServiceRequest;
    }

    internal sealed partial class _DTvcEvents_EventProvider {
        event _DTvcEvents_ServiceRequestEventHandler _DTvcEvents_Event.ServiceRequest {
            add { this.add_ServiceRequest(value); }
            remove { this.remove_ServiceRequest(value); }
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize() {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_ConnectionPoint != null) {
                    foreach (_DTvcEvents_SinkHelper helper in this.m_aEventSinkHelpers) {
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
    /// Coclass interface; it takes the Guid of _DTvc, TvcClass's default interface.
    /// </summary>
    [ComImport(), Guid("DFEB0DA4-D648-11D4-9C5F-EA48B7E9393D"), CoClass(typeof(TvcClass))]
    public interface Tvc : _DTvc, _DTvcEvents_Event {
    }
}
