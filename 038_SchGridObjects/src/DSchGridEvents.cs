namespace SchGridObjects
{
    using System.Runtime.InteropServices;

    // The Guid is the one DSchGridEvents_EventProvider asks the connection point for; the code
    // gives no events of this interface.
    [ComImport]
    [Guid("91A88676-8BC8-11CE-9BFD-00AA0062BEBF")]
    public interface DSchGridEvents
    {
    }

    [ComEventInterface(typeof(DSchGridEvents), typeof(DSchGridEvents_EventProvider))]
    [ComVisible(false)]
    public interface DSchGridEvents_Event
    {
    }

    internal sealed partial class DSchGridEvents_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (DSchGridEvents_SinkHelper helper in this.m_aEventSinkHelpers)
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

    // The coclass interface takes the Guid of its class's default interface, ISchGrid.
    [ComImport]
    [Guid("91A88675-8BC8-11CE-9BFD-00AA0062BEBF")]
    [CoClass(typeof(SchGridClass))]
    public interface SchGrid : ISchGrid, DSchGridEvents_Event
    {
    }
}
