namespace HelpCenterTypeLib
{
    using System.Runtime.InteropServices;
    using System.Threading;

    // Each coclass interface carries the Guid of its default interface.
    [ComImport]
    [Guid("FC7D9E71-3F9E-11D3-93C0-00C04F72DAF7")]
    [CoClass(typeof(PCHConnectionCheckClass))]
    public interface PCHConnectionCheck : IPCHConnectionCheck, DPCHConnectionCheckEvents_Event
    {
    }

    [ComImport]
    [Guid("BF72E210-FA10-4BB5-A348-269D7615A520")]
    [CoClass(typeof(PCHHelpCenterClass))]
    public interface PCHHelpCenter : IPCHHelpHost
    {
    }

    [ComImport]
    [Guid("FC7D9E16-3F9E-11D3-93C0-00C04F72DAF7")]
    [CoClass(typeof(PCHHelpViewerWrapperClass))]
    public interface PCHHelpViewerWrapper : IPCHHelpViewerWrapper
    {
    }

    [ComImport]
    [Guid("FC7D9E18-3F9E-11D3-93C0-00C04F72DAF7")]
    [CoClass(typeof(PCHToolBarClass))]
    public interface PCHToolBar : IPCHToolBar, DPCHToolBarEvents_Event
    {
    }

    [ComEventInterface(typeof(DPCHConnectionCheckEvents), typeof(DPCHConnectionCheckEvents_EventProvider))]
    [ComVisible(false)]
    public interface DPCHConnectionCheckEvents_Event
    {
        event DPCHConnectionCheckEvents_onStatusChangeEventHandler onStatusChange;

        event DPCHConnectionCheckEvents_onCheckDoneEventHandler onCheckDone;
    }

    [ComEventInterface(typeof(DPCHToolBarEvents), typeof(DPCHToolBarEvents_EventProvider))]
    [ComVisible(false)]
    public interface DPCHToolBarEvents_Event
    {
        event DPCHToolBarEvents_onCommandEventHandler onCommand;
    }

    public partial class PCHConnectionCheckClass
    {

        public virtual extern event DPCHConnectionCheckEvents_onStatusChangeEventHandler onStatusChange;

        public virtual extern event DPCHConnectionCheckEvents_onCheckDoneEventHandler onCheckDone;
    }

    public partial class PCHToolBarClass
    {

        public virtual extern event DPCHToolBarEvents_onCommandEventHandler onCommand;
    }


    internal sealed partial class DPCHConnectionCheckEvents_EventProvider
    {
        event DPCHConnectionCheckEvents_onStatusChangeEventHandler DPCHConnectionCheckEvents_Event.onStatusChange
        {
            add { this.add_onStatusChange(value); }
            remove { this.remove_onStatusChange(value); }
        }

        event DPCHConnectionCheckEvents_onCheckDoneEventHandler DPCHConnectionCheckEvents_Event.onCheckDone
        {
            add { this.add_onCheckDone(value); }
            remove { this.remove_onCheckDone(value); }
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (DPCHConnectionCheckEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (System.Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }


    internal sealed partial class DPCHToolBarEvents_EventProvider
    {
        event DPCHToolBarEvents_onCommandEventHandler DPCHToolBarEvents_Event.onCommand
        {
            add { this.add_onCommand(value); }
            remove { this.remove_onCommand(value); }
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (DPCHToolBarEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (System.Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }
}
