namespace SnapshotViewerControl {
    using System.Runtime.InteropServices;

    /// <summary>
    /// SnapshotViewerClass also has FirstPage, NextPage and LastPage methods of ISnapshotViewer, so
    /// those three events go by the interface's prefixed names.
    /// </summary>
    [ComEventInterface(typeof(DSnapshotViewerEvents), typeof(DSnapshotViewerEvents_EventProvider)), ComVisible(false)]
    public interface DSnapshotViewerEvents_Event {
        event DSnapshotViewerEvents_ReadyStateChangeEventHandler ReadyStateChange;
        event DSnapshotViewerEvents_ProgressEventHandler Progress;
        event DSnapshotViewerEvents_LastPageEventHandler DSnapshotViewerEvents_Event_LastPage;
        event DSnapshotViewerEvents_NextPageEventHandler DSnapshotViewerEvents_Event_NextPage;
        event DSnapshotViewerEvents_PrevPageEventHandler PrevPage;
        event DSnapshotViewerEvents_FirstPageEventHandler DSnapshotViewerEvents_Event_FirstPage;
    }

    internal sealed partial class DSnapshotViewerEvents_EventProvider {
        event DSnapshotViewerEvents_ReadyStateChangeEventHandler DSnapshotViewerEvents_Event.ReadyStateChange {
            add { this.add_ReadyStateChange(value); }
            remove { this.remove_ReadyStateChange(value); }
        }

        event DSnapshotViewerEvents_ProgressEventHandler DSnapshotViewerEvents_Event.Progress {
            add { this.add_Progress(value); }
            remove { this.remove_Progress(value); }
        }

        event DSnapshotViewerEvents_LastPageEventHandler DSnapshotViewerEvents_Event.DSnapshotViewerEvents_Event_LastPage {
            add { this.add_LastPage(value); }
            remove { this.remove_LastPage(value); }
        }

        event DSnapshotViewerEvents_NextPageEventHandler DSnapshotViewerEvents_Event.DSnapshotViewerEvents_Event_NextPage {
            add { this.add_NextPage(value); }
            remove { this.remove_NextPage(value); }
        }

        event DSnapshotViewerEvents_PrevPageEventHandler DSnapshotViewerEvents_Event.PrevPage {
            add { this.add_PrevPage(value); }
            remove { this.remove_PrevPage(value); }
        }

        event DSnapshotViewerEvents_FirstPageEventHandler DSnapshotViewerEvents_Event.DSnapshotViewerEvents_Event_FirstPage {
            add { this.add_FirstPage(value); }
            remove { this.remove_FirstPage(value); }
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize() {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_ConnectionPoint != null) {
                    foreach (DSnapshotViewerEvents_SinkHelper helper in this.m_aEventSinkHelpers) {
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
    /// Coclass interface; it takes the Guid of ISnapshotViewer, SnapshotViewerClass's default interface.
    /// </summary>
    [ComImport(), Guid("EE7C5CD0-368C-11D0-AD81-00A0C90DC8D9"), CoClass(typeof(SnapshotViewerClass))]
    public interface SnapshotViewer : ISnapshotViewer, DSnapshotViewerEvents_Event {
    }
}
