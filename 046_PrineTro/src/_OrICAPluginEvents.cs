namespace PrineTro
{
    using System.Runtime.InteropServices;
    using System.Threading;

    // The Guid is the one _OrICAPluginEvents_EventProvider asks the connection point for; the code
    // gives no parameters or DispIds for the three events.
    [ComImport]
    [Guid("97629181-C799-11D2-80DC-00104B9E0FC1")]
    public interface _OrICAPluginEvents
    {
        void PreferredAssociateClicked();

        void PlacePartClicked();

        void AssociateUrlClicked();
    }

    public delegate void _OrICAPluginEvents_PreferredAssociateClickedEventHandler();

    public delegate void _OrICAPluginEvents_PlacePartClickedEventHandler();

    public delegate void _OrICAPluginEvents_AssociateUrlClickedEventHandler();

    [ComEventInterface(typeof(_OrICAPluginEvents), typeof(_OrICAPluginEvents_EventProvider))]
    [ComVisible(false)]
    public interface _OrICAPluginEvents_Event
    {
        event _OrICAPluginEvents_PreferredAssociateClickedEventHandler PreferredAssociateClicked;

        event _OrICAPluginEvents_PlacePartClickedEventHandler PlacePartClicked;

        event _OrICAPluginEvents_AssociateUrlClickedEventHandler AssociateUrlClicked;
    }

    [ClassInterface(ClassInterfaceType.None)]
    public sealed class _OrICAPluginEvents_SinkHelper : _OrICAPluginEvents
    {
        public int m_dwCookie;
        public _OrICAPluginEvents_PreferredAssociateClickedEventHandler m_PreferredAssociateClickedDelegate;
        public _OrICAPluginEvents_PlacePartClickedEventHandler m_PlacePartClickedDelegate;
        public _OrICAPluginEvents_AssociateUrlClickedEventHandler m_AssociateUrlClickedDelegate;

        internal _OrICAPluginEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_PreferredAssociateClickedDelegate = null;
            this.m_PlacePartClickedDelegate = null;
            this.m_AssociateUrlClickedDelegate = null;
        }

        public void PreferredAssociateClicked()
        {
            if (this.m_PreferredAssociateClickedDelegate != null)
            {
                this.m_PreferredAssociateClickedDelegate();
            }
        }

        public void PlacePartClicked()
        {
            if (this.m_PlacePartClickedDelegate != null)
            {
                this.m_PlacePartClickedDelegate();
            }
        }

        public void AssociateUrlClicked()
        {
            if (this.m_AssociateUrlClickedDelegate != null)
            {
                this.m_AssociateUrlClickedDelegate();
            }
        }
    }

    internal sealed partial class _OrICAPluginEvents_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_OrICAPluginEvents_SinkHelper helper in this.m_aEventSinkHelpers)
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
