namespace POPUPLib
{
    using System.Runtime.InteropServices;

    [ComEventInterface(typeof(_DPopupEvents), typeof(_DPopupEvents_EventProvider))]
    [ComVisible(false)]
    public interface _DPopupEvents_Event
    {
        event _DPopupEvents_ClickEventHandler Click;
    }

    internal sealed partial class _DPopupEvents_EventProvider
    {
        event _DPopupEvents_ClickEventHandler _DPopupEvents_Event.Click
        {
            add { this.add_Click(value); }
            remove { this.remove_Click(value); }
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_DPopupEvents_SinkHelper helper in this.m_aEventSinkHelpers)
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

    // The coclass interface takes the Guid of its class's default interface, _DPopup.
    [ComImport]
    [Guid("8F0DD2C8-786E-11D0-A671-000092909AB2")]
    [CoClass(typeof(PopupClass))]
    public interface Popup : _DPopup, _DPopupEvents_Event
    {
    }
}
