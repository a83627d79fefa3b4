namespace ASFCHOPLib {
    using System.Runtime.InteropServices;

    [ComEventInterface(typeof(IASFChopperEvent), typeof(IASFChopperEvent_EventProvider))]
    [ComVisible(false)]
    public interface IASFChopperEvent_Event {
        event IASFChopperEvent_FinishedEventHandler Finished;

        event IASFChopperEvent_InfoEventHandler Info;

        event IASFChopperEvent_ProgressEventHandler Progress;
    }

    internal sealed partial class IASFChopperEvent_EventProvider {
        event IASFChopperEvent_FinishedEventHandler IASFChopperEvent_Event.Finished {
            add { this.add_Finished(value); }
            remove { this.remove_Finished(value); }
        }

        event IASFChopperEvent_InfoEventHandler IASFChopperEvent_Event.Info {
            add { this.add_Info(value); }
            remove { this.remove_Info(value); }
        }

        event IASFChopperEvent_ProgressEventHandler IASFChopperEvent_Event.Progress {
            add { this.add_Progress(value); }
            remove { this.remove_Progress(value); }
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize() {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_ConnectionPoint != null) {
                    foreach (IASFChopperEvent_SinkHelper helper in this.m_aEventSinkHelpers) {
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

    // The coclass interface takes the Guid of its class's default interface, IASFChopper.
    [ComImport, Guid("4D671820-9A5A-11D3-8EDC-00C04F6109CF"), CoClass(typeof(ASFChopperClass))]
    public interface ASFChopper : IASFChopper, IASFChopperEvent_Event {
    }
}
