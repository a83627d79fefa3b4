namespace DFRGUILib
{
    using System.Runtime.InteropServices;

    // The Guid is the one IDfrgEvents_EventProvider asks the connection point for; the code gives no
    // DispIds or parameters for the events.
    [ComImport]
    [Guid("57BC50BF-780B-11D1-8C44-0060083E866C")]
    public interface IDfrgEvents
    {
        void IsOkToRun();

        void StatusChanged();
    }

    public delegate void IDfrgEvents_IsOkToRunEventHandler();

    public delegate void IDfrgEvents_StatusChangedEventHandler();

    [ComEventInterface(typeof(IDfrgEvents), typeof(IDfrgEvents_EventProvider))]
    [ComVisible(false)]
    public interface IDfrgEvents_Event
    {
        event IDfrgEvents_IsOkToRunEventHandler IsOkToRun;

        event IDfrgEvents_StatusChangedEventHandler StatusChanged;
    }

    [ClassInterface(ClassInterfaceType.None)]
    public sealed class IDfrgEvents_SinkHelper : IDfrgEvents
    {
        public int m_dwCookie;
        public IDfrgEvents_IsOkToRunEventHandler m_IsOkToRunDelegate;
        public IDfrgEvents_StatusChangedEventHandler m_StatusChangedDelegate;

        internal IDfrgEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_IsOkToRunDelegate = null;
            this.m_StatusChangedDelegate = null;
        }

        public void IsOkToRun()
        {
            if (this.m_IsOkToRunDelegate != null)
            {
                this.m_IsOkToRunDelegate();
            }
        }

        public void StatusChanged()
        {
            if (this.m_StatusChangedDelegate != null)
            {
                this.m_StatusChangedDelegate();
            }
        }
    }

    internal sealed partial class IDfrgEvents_EventProvider
    {
        event IDfrgEvents_IsOkToRunEventHandler IDfrgEvents_Event.IsOkToRun
        {
            add { this.add_IsOkToRun(value); }
            remove { this.remove_IsOkToRun(value); }
        }

        event IDfrgEvents_StatusChangedEventHandler IDfrgEvents_Event.StatusChanged
        {
            add { this.add_StatusChanged(value); }
            remove { this.remove_StatusChanged(value); }
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (IDfrgEvents_SinkHelper helper in this.m_aEventSinkHelpers)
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
