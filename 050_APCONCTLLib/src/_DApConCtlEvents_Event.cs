namespace APCONCTLLib
{
    using System.Runtime.InteropServices;
    using System.Threading;

    // The coclass interface carries the Guid of its class's default interface, _DApConCtl.
    [ComImport]
    [Guid("FA6C3B48-5D78-11D3-AEAE-0004ACCF1791")]
    [CoClass(typeof(ApConCtlClass))]
    public interface ApConCtl : _DApConCtl, _DApConCtlEvents_Event
    {
    }

    [ComEventInterface(typeof(_DApConCtlEvents), typeof(_DApConCtlEvents_EventProvider))]
    [ComVisible(false)]
    public interface _DApConCtlEvents_Event
    {
        event _DApConCtlEvents_HTMLButtonClickEventHandler HTMLButtonClick;

        event _DApConCtlEvents_ICABrowserEventHandler ICABrowser;

        event _DApConCtlEvents_ICAPreferenceEventHandler ICAPreference;
    }

    // The events the class raises through _DApConCtlEvents, bound by the runtime.
    public partial class ApConCtlClass
    {
        public virtual extern event _DApConCtlEvents_HTMLButtonClickEventHandler HTMLButtonClick;

        public virtual extern event _DApConCtlEvents_ICABrowserEventHandler ICABrowser;

        public virtual extern event _DApConCtlEvents_ICAPreferenceEventHandler ICAPreference;
    }

    internal sealed partial class _DApConCtlEvents_EventProvider
    {
        event _DApConCtlEvents_HTMLButtonClickEventHandler _DApConCtlEvents_Event.HTMLButtonClick
        {
            add { this.add_HTMLButtonClick(value); }
            remove { this.remove_HTMLButtonClick(value); }
        }

        event _DApConCtlEvents_ICABrowserEventHandler _DApConCtlEvents_Event.ICABrowser
        {
            add { this.add_ICABrowser(value); }
            remove { this.remove_ICABrowser(value); }
        }

        event _DApConCtlEvents_ICAPreferenceEventHandler _DApConCtlEvents_Event.ICAPreference
        {
            add { this.add_ICAPreference(value); }
            remove { this.remove_ICAPreference(value); }
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_DApConCtlEvents_SinkHelper helper in this.m_aEventSinkHelpers)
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
