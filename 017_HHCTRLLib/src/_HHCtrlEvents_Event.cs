namespace HHCTRLLib {
    using System.Runtime.InteropServices;

    /// <summary>
    /// The classes that raise these events also have a Click method of IHHCtrl, so the Click event
    /// goes by the interface's prefixed name.
    /// </summary>
    [ComEventInterface(typeof(_HHCtrlEvents), typeof(_HHCtrlEvents_EventProvider)), ComVisible(false)]
    public interface _HHCtrlEvents_Event {
        event _HHCtrlEvents_ClickEventHandler _HHCtrlEvents_Event_Click;
    }

    internal sealed partial class _HHCtrlEvents_EventProvider {
        event _HHCtrlEvents_ClickEventHandler _HHCtrlEvents_Event._HHCtrlEvents_Event_Click {
            add { this.add_Click(value); }
            remove { this.remove_Click(value); }
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize() {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_ConnectionPoint != null) {
                    foreach (_HHCtrlEvents_SinkHelper helper in this.m_aEventSinkHelpers) {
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
    /// Coclass interface; it takes the Guid of IHHCtrl, HHCtrlClass's default interface.
    /// </summary>
    [ComImport, Guid("ADB880A1-D8FF-11CF-9377-00AA003B7A11"), CoClass(typeof(HHCtrlClass))]
    public interface HHCtrl : IHHCtrl, _HHCtrlEvents_Event {
    }

    /// <summary>
    /// Coclass interface; it takes the Guid of IHHCtrl, OldHHCtrl1Class's default interface.
    /// </summary>
    [ComImport, Guid("ADB880A1-D8FF-11CF-9377-00AA003B7A11"), CoClass(typeof(OldHHCtrl1Class))]
    public interface OldHHCtrl1 : IHHCtrl, _HHCtrlEvents_Event {
    }

    /// <summary>
    /// Coclass interface; it takes the Guid of IHHCtrl, OldHHCtrl2Class's default interface.
    /// </summary>
    [ComImport, Guid("ADB880A1-D8FF-11CF-9377-00AA003B7A11"), CoClass(typeof(OldHHCtrl2Class))]
    public interface OldHHCtrl2 : IHHCtrl, _HHCtrlEvents_Event {
    }
}
