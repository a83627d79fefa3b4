namespace X3Splash
{
    using System.Runtime.InteropServices;
    using System.Threading;

    // The Guid is the one __ctrlSplash_EventProvider asks the connection point for. The sink helper
    // and the provider carry no event, so the source interface declares none.
    [ComImport]
    [Guid("C9B28DD0-0024-11D6-B9A4-0040CA141C61")]
    public interface __ctrlSplash
    {
    }

    [ComEventInterface(typeof(__ctrlSplash), typeof(__ctrlSplash_EventProvider))]
    [ComVisible(false)]
    public interface __ctrlSplash_Event
    {
    }

    internal sealed partial class __ctrlSplash_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (__ctrlSplash_SinkHelper helper in this.m_aEventSinkHelpers)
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
