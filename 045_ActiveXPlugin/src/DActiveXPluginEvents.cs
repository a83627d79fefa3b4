namespace ActiveXPlugin
{
    using System.Runtime.InteropServices;
    using System.Threading;

    // The coclass interface carries the Guid of its class's default interface, IActiveXPlugin.
    [ComImport]
    [Guid("06DD38D1-D187-11CF-A80D-00C04FD74AD8")]
    [CoClass(typeof(ActiveXPluginClass))]
    public interface ActiveXPlugin : IActiveXPlugin, DActiveXPluginEvents_Event
    {
    }

    // The Guid is the one DActiveXPluginEvents_EventProvider asks the connection point for. The
    // sink helper and the provider carry no event, so the source interface declares none.
    [ComImport]
    [Guid("06DD38D2-D187-11CF-A80D-00C04FD74AD8")]
    public interface DActiveXPluginEvents
    {
    }

    [ComEventInterface(typeof(DActiveXPluginEvents), typeof(DActiveXPluginEvents_EventProvider))]
    [ComVisible(false)]
    public interface DActiveXPluginEvents_Event
    {
    }

    internal sealed partial class DActiveXPluginEvents_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (DActiveXPluginEvents_SinkHelper helper in this.m_aEventSinkHelpers)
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
