namespace BTWIZARDLib
{
    using System.Runtime.InteropServices;
    using System.Threading;

    // The Guid is the one _IBtHtmlListEvents_EventProvider asks the connection point for; the code
    // gives no parameters or DispIds for the four events.
    [ComImport]
    [Guid("6EBE9DCB-F5EF-419F-B588-277B50F47880")]
    public interface _IBtHtmlListEvents
    {
        void OnDblclick();

        void OnCheckboxChanged();

        void SelectionChanged();

        void Notify();
    }

    public delegate void _IBtHtmlListEvents_OnDblclickEventHandler();

    public delegate void _IBtHtmlListEvents_OnCheckboxChangedEventHandler();

    public delegate void _IBtHtmlListEvents_SelectionChangedEventHandler();

    public delegate void _IBtHtmlListEvents_NotifyEventHandler();

    [ComEventInterface(typeof(_IBtHtmlListEvents), typeof(_IBtHtmlListEvents_EventProvider))]
    [ComVisible(false)]
    public interface _IBtHtmlListEvents_Event
    {
        event _IBtHtmlListEvents_OnDblclickEventHandler OnDblclick;

        event _IBtHtmlListEvents_OnCheckboxChangedEventHandler OnCheckboxChanged;

        event _IBtHtmlListEvents_SelectionChangedEventHandler SelectionChanged;

        event _IBtHtmlListEvents_NotifyEventHandler Notify;
    }

    [ClassInterface(ClassInterfaceType.None)]
    public sealed class _IBtHtmlListEvents_SinkHelper : _IBtHtmlListEvents
    {
        public int m_dwCookie;
        public _IBtHtmlListEvents_OnDblclickEventHandler m_OnDblclickDelegate;
        public _IBtHtmlListEvents_OnCheckboxChangedEventHandler m_OnCheckboxChangedDelegate;
        public _IBtHtmlListEvents_SelectionChangedEventHandler m_SelectionChangedDelegate;
        public _IBtHtmlListEvents_NotifyEventHandler m_NotifyDelegate;

        internal _IBtHtmlListEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_OnDblclickDelegate = null;
            this.m_OnCheckboxChangedDelegate = null;
            this.m_SelectionChangedDelegate = null;
            this.m_NotifyDelegate = null;
        }

        public void OnDblclick()
        {
            if (this.m_OnDblclickDelegate != null)
            {
                this.m_OnDblclickDelegate();
            }
        }

        public void OnCheckboxChanged()
        {
            if (this.m_OnCheckboxChangedDelegate != null)
            {
                this.m_OnCheckboxChangedDelegate();
            }
        }

        public void SelectionChanged()
        {
            if (this.m_SelectionChangedDelegate != null)
            {
                this.m_SelectionChangedDelegate();
            }
        }

        public void Notify()
        {
            if (this.m_NotifyDelegate != null)
            {
                this.m_NotifyDelegate();
            }
        }
    }

    internal sealed partial class _IBtHtmlListEvents_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_IBtHtmlListEvents_SinkHelper helper in this.m_aEventSinkHelpers)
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
