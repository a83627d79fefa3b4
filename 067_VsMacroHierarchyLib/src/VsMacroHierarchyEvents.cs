namespace VsMacroHierarchyLib {
    using System;
    using System.Runtime.InteropServices;
    using System.Threading;

    /// <summary>
    /// The Guid is the one _dispEnvironmentEvents_EventProvider asks for; the code gives the
    /// interface no events.
    /// </summary>
    [ComImport]
    [Guid("8665F300-2A35-4134-BDD6-5F5BEC343F9B")]
    public interface _dispEnvironmentEvents {
    }

    [ComEventInterface(typeof(_dispEnvironmentEvents), typeof(_dispEnvironmentEvents_EventProvider))]
    [ComVisible(false)]
    public interface _dispEnvironmentEvents_Event {
    }

    /// <summary>
    /// The Guid is the one _dispVSHostExtender_EventProvider asks for; the code gives the
    /// interface no events.
    /// </summary>
    [ComImport]
    [Guid("0E939691-5B10-4C5B-99CC-3B7CD59D7E78")]
    public interface _dispVSHostExtender {
    }

    [ComEventInterface(typeof(_dispVSHostExtender), typeof(_dispVSHostExtender_EventProvider))]
    [ComVisible(false)]
    public interface _dispVSHostExtender_Event {
    }

    /// <summary>
    /// Coclass interface of VSHostExtenderClass, with the Guid of its default interface.
    /// </summary>
    [ComImport]
    [Guid("B6508810-45C9-49EE-9C43-81D1DBA5B5BF")]
    [CoClass(typeof(VSHostExtenderClass))]
    public interface VSHostExtender : _VSHostExtender, _dispVSHostExtender_Event {
    }

    internal sealed partial class _dispEnvironmentEvents_EventProvider {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_dispEnvironmentEvents_SinkHelper helper in this.m_aEventSinkHelpers)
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

    internal sealed partial class _dispVSHostExtender_EventProvider {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_dispVSHostExtender_SinkHelper helper in this.m_aEventSinkHelpers)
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
