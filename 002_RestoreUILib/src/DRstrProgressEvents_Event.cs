namespace RestoreUILib
{
    using System.Runtime.InteropServices;

    [    ComEventInterface(typeof(DRstrProgressEvents), typeof(DRstrProgressEvents_EventProvider)), 
        ComVisible(false)]
    public interface DRstrProgressEvents_Event
    {
        event DRstrProgressEvents_oncreateEventHandler oncreate;
    }

    internal sealed partial class DRstrProgressEvents_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Cleanup()
        {
            System.Threading.Monitor.Enter( this ) ;
            try
            {
                if ( null != m_ConnectionPoint )
                {
                    foreach ( DRstrProgressEvents_SinkHelper sinkHelper in m_aEventSinkHelpers )
                    {
                        m_ConnectionPoint.Unadvise( sinkHelper.m_dwCookie ) ;
                    }
                    Marshal.ReleaseComObject( m_ConnectionPoint ) ;
                }
            }
            catch ( System.Exception )
            {
            }
            finally
            {
                System.Threading.Monitor.Exit( this ) ;
            }
        }
    }
}
