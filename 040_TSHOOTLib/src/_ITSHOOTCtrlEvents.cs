namespace TSHOOTLib
{
    using System.Runtime.InteropServices;

    // The Guid is the one _ITSHOOTCtrlEvents_EventProvider asks the connection point for; the code gives no
    // DispIds or parameters for the events.
    [ComImport]
    [Guid("4B106873-DD36-11D0-8B44-00A024DD9EFF")]
    public interface _ITSHOOTCtrlEvents
    {
        void Render();

        void Sniffing();
    }

    public delegate void _ITSHOOTCtrlEvents_RenderEventHandler();

    public delegate void _ITSHOOTCtrlEvents_SniffingEventHandler();

    [ComEventInterface(typeof(_ITSHOOTCtrlEvents), typeof(_ITSHOOTCtrlEvents_EventProvider))]
    [ComVisible(false)]
    public interface _ITSHOOTCtrlEvents_Event
    {
        event _ITSHOOTCtrlEvents_RenderEventHandler Render;

        event _ITSHOOTCtrlEvents_SniffingEventHandler Sniffing;
    }

    [ClassInterface(ClassInterfaceType.None)]
    public sealed class _ITSHOOTCtrlEvents_SinkHelper : _ITSHOOTCtrlEvents
    {
        public int m_dwCookie;
        public _ITSHOOTCtrlEvents_RenderEventHandler m_RenderDelegate;
        public _ITSHOOTCtrlEvents_SniffingEventHandler m_SniffingDelegate;

        internal _ITSHOOTCtrlEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_RenderDelegate = null;
            this.m_SniffingDelegate = null;
        }

        public void Render()
        {
            if (this.m_RenderDelegate != null)
            {
                this.m_RenderDelegate();
            }
        }

        public void Sniffing()
        {
            if (this.m_SniffingDelegate != null)
            {
                this.m_SniffingDelegate();
            }
        }
    }

    internal sealed partial class _ITSHOOTCtrlEvents_EventProvider
    {
        event _ITSHOOTCtrlEvents_RenderEventHandler _ITSHOOTCtrlEvents_Event.Render
        {
            add { this.add_Render(value); }
            remove { this.remove_Render(value); }
        }

        event _ITSHOOTCtrlEvents_SniffingEventHandler _ITSHOOTCtrlEvents_Event.Sniffing
        {
            add { this.add_Sniffing(value); }
            remove { this.remove_Sniffing(value); }
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_ITSHOOTCtrlEvents_SinkHelper helper in this.m_aEventSinkHelpers)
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
}
