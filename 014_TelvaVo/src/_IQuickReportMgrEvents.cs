namespace TelvaVo
{
    using System.Runtime.InteropServices;

    // The Guid is the one _IQuickReportMgrEvents_EventProvider asks the connection point for; the
    // code gives no events of this interface.
    [ComImport()]
    [Guid("F7A4A8FC-3AA6-4561-86BD-3868849AA741")]
    public interface _IQuickReportMgrEvents
    {
    }

    [ComEventInterface(typeof(_IQuickReportMgrEvents), typeof(_IQuickReportMgrEvents_EventProvider))]
    [ComVisible(false)]
    public interface _IQuickReportMgrEvents_Event
    {
    }

    internal sealed partial class _IQuickReportMgrEvents_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_IQuickReportMgrEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (System.Exception)
            {
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
    }

    // The coclass interface takes the Guid of its class's default interface, IQuickReportMgr.
    [ComImport()]
    [Guid("24532597-BEEE-48C0-B38D-0267462FE6C0")]
    [CoClass(typeof(QuickReportMgrClass))]
    public interface QuickReportMgr : IQuickReportMgr, _IQuickReportMgrEvents_Event
    {
    }
}
