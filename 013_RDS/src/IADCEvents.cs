namespace RDS
{
    using System.Runtime.InteropServices;
    using System.Threading;

    // The Guid is the one IADCEvents_EventProvider asks the connection point for; the code gives
    // no DispIds or parameters for the two events.
    [ComImport]
    [Guid("24785B20-135E-11D1-A2A7-00A0C9082766")]
    public interface IADCEvents
    {
        void onreadystatechange();

        void onerror();
    }

    public delegate void IADCEvents_onreadystatechangeEventHandler();

    public delegate void IADCEvents_onerrorEventHandler();

    [ComEventInterface(typeof(IADCEvents), typeof(IADCEvents_EventProvider))]
    [ComVisible(false)]
    public interface IADCEvents_Event
    {
        event IADCEvents_onreadystatechangeEventHandler onreadystatechange;

        event IADCEvents_onerrorEventHandler onerror;
    }

    [ClassInterface(ClassInterfaceType.None)]
    public sealed class IADCEvents_SinkHelper : IADCEvents
    {
        public int m_dwCookie;
        public IADCEvents_onreadystatechangeEventHandler m_onreadystatechangeDelegate;
        public IADCEvents_onerrorEventHandler m_onerrorDelegate;

        internal IADCEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_onreadystatechangeDelegate = null;
            this.m_onerrorDelegate = null;
        }

        public void onreadystatechange()
        {
            if (this.m_onreadystatechangeDelegate != null)
            {
                this.m_onreadystatechangeDelegate();
            }
        }

        public void onerror()
        {
            if (this.m_onerrorDelegate != null)
            {
                this.m_onerrorDelegate();
            }
        }
    }

    internal sealed partial class IADCEvents_EventProvider
    {
        event IADCEvents_onreadystatechangeEventHandler IADCEvents_Event.onreadystatechange
        {
            add { this.add_onreadystatechange(value); }
            remove { this.remove_onreadystatechange(value); }
        }

        event IADCEvents_onerrorEventHandler IADCEvents_Event.onerror
        {
            add { this.add_onerror(value); }
            remove { this.remove_onerror(value); }
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (IADCEvents_SinkHelper helper in this.m_aEventSinkHelpers)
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
