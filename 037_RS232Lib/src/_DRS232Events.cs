namespace RS232Lib
{
    using System.Runtime.InteropServices;
    using System.Threading;

    // The coclass interface carries the Guid of its class's default interface, _DRS232.
    [ComImport]
    [Guid("E6156893-5A32-4227-A61A-E627670A00AC")]
    [CoClass(typeof(RS232Class))]
    public interface RS232 : _DRS232, _DRS232Events_Event
    {
    }

    // The Guid is the one _DRS232Events_EventProvider asks the connection point for. The sink
    // helper and the provider carry no event, so the source interface declares none.
    [ComImport]
    [Guid("52B4F72E-7F8D-4268-B296-E7CD48088965")]
    public interface _DRS232Events
    {
    }

    [ComEventInterface(typeof(_DRS232Events), typeof(_DRS232Events_EventProvider))]
    [ComVisible(false)]
    public interface _DRS232Events_Event
    {
    }

    internal sealed partial class _DRS232Events_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_DRS232Events_SinkHelper helper in this.m_aEventSinkHelpers)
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
