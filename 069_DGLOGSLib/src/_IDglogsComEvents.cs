namespace DGLOGSLib
{
    using System.Runtime.InteropServices;

    // The Guid is the one _IDglogsComEvents_EventProvider asks the connection point for; the code gives no
    // DispIds or parameters for the events.
    [ComImport]
    [Guid("453772FF-F902-41FF-9073-BB16408B243A")]
    public interface _IDglogsComEvents
    {
        void ProgressReport();
    }

    public delegate void _IDglogsComEvents_ProgressReportEventHandler();

    [ComEventInterface(typeof(_IDglogsComEvents), typeof(_IDglogsComEvents_EventProvider))]
    [ComVisible(false)]
    public interface _IDglogsComEvents_Event
    {
        event _IDglogsComEvents_ProgressReportEventHandler ProgressReport;
    }

    [ClassInterface(ClassInterfaceType.None)]
    public sealed class _IDglogsComEvents_SinkHelper : _IDglogsComEvents
    {
        public int m_dwCookie;
        public _IDglogsComEvents_ProgressReportEventHandler m_ProgressReportDelegate;

        internal _IDglogsComEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_ProgressReportDelegate = null;
        }

        public void ProgressReport()
        {
            if (this.m_ProgressReportDelegate != null)
            {
                this.m_ProgressReportDelegate();
            }
        }
    }

    internal sealed partial class _IDglogsComEvents_EventProvider
    {
        event _IDglogsComEvents_ProgressReportEventHandler _IDglogsComEvents_Event.ProgressReport
        {
            add { this.add_ProgressReport(value); }
            remove { this.remove_ProgressReport(value); }
        }

        ~_IDglogsComEvents_EventProvider()
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_IDglogsComEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                    this.m_ConnectionPoint = null;
                    this.m_aEventSinkHelpers = null;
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
}
