namespace COMPATUILib
{
    using System.Runtime.InteropServices;

    // The Guid is the one _IProgViewEvents_EventProvider asks the connection point for; the code gives no
    // DispIds or parameters for the events.
    [ComImport]
    [Guid("4BCBFEC8-C7D4-4A48-A7A5-9824A6BA8755")]
    public interface _IProgViewEvents
    {
        void ProgramListReady();

        void DblClk();
    }

    public delegate void _IProgViewEvents_ProgramListReadyEventHandler();

    public delegate void _IProgViewEvents_DblClkEventHandler();

    [ComEventInterface(typeof(_IProgViewEvents), typeof(_IProgViewEvents_EventProvider))]
    [ComVisible(false)]
    public interface _IProgViewEvents_Event
    {
        event _IProgViewEvents_ProgramListReadyEventHandler ProgramListReady;

        event _IProgViewEvents_DblClkEventHandler DblClk;
    }

    [ClassInterface(ClassInterfaceType.None)]
    public sealed class _IProgViewEvents_SinkHelper : _IProgViewEvents
    {
        public int m_dwCookie;
        public _IProgViewEvents_ProgramListReadyEventHandler m_ProgramListReadyDelegate;
        public _IProgViewEvents_DblClkEventHandler m_DblClkDelegate;

        internal _IProgViewEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_ProgramListReadyDelegate = null;
            this.m_DblClkDelegate = null;
        }

        public void ProgramListReady()
        {
            if (this.m_ProgramListReadyDelegate != null)
            {
                this.m_ProgramListReadyDelegate();
            }
        }

        public void DblClk()
        {
            if (this.m_DblClkDelegate != null)
            {
                this.m_DblClkDelegate();
            }
        }
    }

    internal sealed partial class _IProgViewEvents_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_IProgViewEvents_SinkHelper helper in this.m_aEventSinkHelpers)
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

    // The Guid is the one _ISelectFileEvents_EventProvider asks the connection point for; the code gives no
    // DispIds or parameters for the events.
    [ComImport]
    [Guid("FCFCB4A2-1656-458A-8713-83D5FD9A9C54")]
    public interface _ISelectFileEvents
    {
        void StateChanged();

        void SelectionComplete();
    }

    public delegate void _ISelectFileEvents_StateChangedEventHandler();

    public delegate void _ISelectFileEvents_SelectionCompleteEventHandler();

    [ComEventInterface(typeof(_ISelectFileEvents), typeof(_ISelectFileEvents_EventProvider))]
    [ComVisible(false)]
    public interface _ISelectFileEvents_Event
    {
        event _ISelectFileEvents_StateChangedEventHandler StateChanged;

        event _ISelectFileEvents_SelectionCompleteEventHandler SelectionComplete;
    }

    [ClassInterface(ClassInterfaceType.None)]
    public sealed class _ISelectFileEvents_SinkHelper : _ISelectFileEvents
    {
        public int m_dwCookie;
        public _ISelectFileEvents_StateChangedEventHandler m_StateChangedDelegate;
        public _ISelectFileEvents_SelectionCompleteEventHandler m_SelectionCompleteDelegate;

        internal _ISelectFileEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_StateChangedDelegate = null;
            this.m_SelectionCompleteDelegate = null;
        }

        public void StateChanged()
        {
            if (this.m_StateChangedDelegate != null)
            {
                this.m_StateChangedDelegate();
            }
        }

        public void SelectionComplete()
        {
            if (this.m_SelectionCompleteDelegate != null)
            {
                this.m_SelectionCompleteDelegate();
            }
        }
    }

    internal sealed partial class _ISelectFileEvents_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_ISelectFileEvents_SinkHelper helper in this.m_aEventSinkHelpers)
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
