namespace LDVPDLGSLib
{
    using System;
    using System.Runtime.InteropServices;
    using System.Threading;

    // The Guid is the one _DLDVPAboutDlgEvents_EventProvider asks the connection point for.
    [ComImport]
    [Guid("ABBAB8BC-E4F1-11D1-A42C-00A0C9A243C6")]
    public interface _DLDVPAboutDlgEvents
    {
    }

    [ComEventInterface(typeof(_DLDVPAboutDlgEvents), typeof(_DLDVPAboutDlgEvents_EventProvider))]
    [ComVisible(false)]
    public interface _DLDVPAboutDlgEvents_Event
    {
    }

    internal sealed partial class _DLDVPAboutDlgEvents_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_DLDVPAboutDlgEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    // The Guid is the one _DLDVPCompressedEvents_EventProvider asks the connection point for.
    [ComImport]
    [Guid("7F365836-F578-11D1-B7B2-00A0C99C7131")]
    public interface _DLDVPCompressedEvents
    {
    }

    [ComEventInterface(typeof(_DLDVPCompressedEvents), typeof(_DLDVPCompressedEvents_EventProvider))]
    [ComVisible(false)]
    public interface _DLDVPCompressedEvents_Event
    {
    }

    internal sealed partial class _DLDVPCompressedEvents_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_DLDVPCompressedEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    [ComEventInterface(typeof(_DLDVPListVirusesEvents), typeof(_DLDVPListVirusesEvents_EventProvider))]
    [ComVisible(false)]
    public interface _DLDVPListVirusesEvents_Event
    {
        event _DLDVPListVirusesEvents_VirusSelectedEventHandler VirusSelected;
    }

    internal sealed partial class _DLDVPListVirusesEvents_EventProvider
    {
        event _DLDVPListVirusesEvents_VirusSelectedEventHandler _DLDVPListVirusesEvents_Event.VirusSelected
        {
            add { this.add_VirusSelected(value); }
            remove { this.remove_VirusSelected(value); }
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_DLDVPListVirusesEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    // The Guid is the one _DLDVPMessageConfigEvents_EventProvider asks the connection point for.
    [ComImport]
    [Guid("2E76B2BE-C603-11D1-826C-00A0C95C0756")]
    public interface _DLDVPMessageConfigEvents
    {
    }

    [ComEventInterface(typeof(_DLDVPMessageConfigEvents), typeof(_DLDVPMessageConfigEvents_EventProvider))]
    [ComVisible(false)]
    public interface _DLDVPMessageConfigEvents_Event
    {
    }

    internal sealed partial class _DLDVPMessageConfigEvents_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_DLDVPMessageConfigEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    // The Guid is the one _DLDVPRecipientsEvents_EventProvider asks the connection point for.
    [ComImport]
    [Guid("21CBC127-E397-11D1-B7A0-00A0C99C7131")]
    public interface _DLDVPRecipientsEvents
    {
    }

    [ComEventInterface(typeof(_DLDVPRecipientsEvents), typeof(_DLDVPRecipientsEvents_EventProvider))]
    [ComVisible(false)]
    public interface _DLDVPRecipientsEvents_Event
    {
    }

    internal sealed partial class _DLDVPRecipientsEvents_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_DLDVPRecipientsEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    // The Guid is the one _DLDVPScheduleEvents_EventProvider asks the connection point for.
    [ComImport]
    [Guid("2E76B2C2-C603-11D1-826C-00A0C95C0756")]
    public interface _DLDVPScheduleEvents
    {
    }

    [ComEventInterface(typeof(_DLDVPScheduleEvents), typeof(_DLDVPScheduleEvents_EventProvider))]
    [ComVisible(false)]
    public interface _DLDVPScheduleEvents_Event
    {
    }

    internal sealed partial class _DLDVPScheduleEvents_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_DLDVPScheduleEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    [ComEventInterface(typeof(_DLDVPStorageViewEvents), typeof(_DLDVPStorageViewEvents_EventProvider))]
    [ComVisible(false)]
    public interface _DLDVPStorageViewEvents_Event
    {
        event _DLDVPStorageViewEvents_ShowOptionsEventHandler ShowOptions;
    }

    internal sealed partial class _DLDVPStorageViewEvents_EventProvider
    {
        event _DLDVPStorageViewEvents_ShowOptionsEventHandler _DLDVPStorageViewEvents_Event.ShowOptions
        {
            add { this.add_ShowOptions(value); }
            remove { this.remove_ShowOptions(value); }
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_DLDVPStorageViewEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    // The Guid is the one _DLDVPVirusExclusionsEvents_EventProvider asks the connection point for.
    [ComImport]
    [Guid("2E76B2B6-C603-11D1-826C-00A0C95C0756")]
    public interface _DLDVPVirusExclusionsEvents
    {
    }

    [ComEventInterface(typeof(_DLDVPVirusExclusionsEvents), typeof(_DLDVPVirusExclusionsEvents_EventProvider))]
    [ComVisible(false)]
    public interface _DLDVPVirusExclusionsEvents_Event
    {
    }

    internal sealed partial class _DLDVPVirusExclusionsEvents_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_DLDVPVirusExclusionsEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    public partial class LDVPListVirusesClass
    {
        public virtual extern event _DLDVPListVirusesEvents_VirusSelectedEventHandler VirusSelected;
    }

    public partial class LDVPStorageViewClass
    {
        public virtual extern event _DLDVPStorageViewEvents_ShowOptionsEventHandler ShowOptions;
    }

    // The coclass interfaces carry the Guid of their coclass's default interface.
    [ComImport]
    [CoClass(typeof(LDVPVirusExclusionsClass))]
    [Guid("2E76B2B5-C603-11D1-826C-00A0C95C0756")]
    public interface LDVPVirusExclusions : _DLDVPVirusExclusions, _DLDVPVirusExclusionsEvents_Event
    {
    }

    [ComImport]
    [CoClass(typeof(LDVPListVirusesClass))]
    [Guid("2E76B2B9-C603-11D1-826C-00A0C95C0756")]
    public interface LDVPListViruses : _DLDVPListViruses, _DLDVPListVirusesEvents_Event
    {
    }

    [ComImport]
    [CoClass(typeof(LDVPRecipientsClass))]
    [Guid("21CBC126-E397-11D1-B7A0-00A0C99C7131")]
    public interface LDVPRecipients : _DLDVPRecipients, _DLDVPRecipientsEvents_Event
    {
    }

    [ComImport]
    [CoClass(typeof(LDVPMessageConfigClass))]
    [Guid("2E76B2BD-C603-11D1-826C-00A0C95C0756")]
    public interface LDVPMessageConfig : _DLDVPMessageConfig, _DLDVPMessageConfigEvents_Event
    {
    }

    [ComImport]
    [CoClass(typeof(LDVPStorageViewClass))]
    [Guid("40C57BF3-CA86-11D1-B782-00A0C99C7131")]
    public interface LDVPStorageView : _DLDVPStorageView, _DLDVPStorageViewEvents_Event
    {
    }

    [ComImport]
    [CoClass(typeof(LDVPCompressedClass))]
    [Guid("7F365835-F578-11D1-B7B2-00A0C99C7131")]
    public interface LDVPCompressed : _DLDVPCompressed, _DLDVPCompressedEvents_Event
    {
    }

    [ComImport]
    [CoClass(typeof(LDVPScheduleClass))]
    [Guid("2E76B2C1-C603-11D1-826C-00A0C95C0756")]
    public interface LDVPSchedule : _DLDVPSchedule, _DLDVPScheduleEvents_Event
    {
    }

    [ComImport]
    [CoClass(typeof(LDVPAboutDlgClass))]
    [Guid("ABBAB8BB-E4F1-11D1-A42C-00A0C9A243C6")]
    public interface LDVPAboutDlg : _DLDVPAboutDlg, _DLDVPAboutDlgEvents_Event
    {
    }
}
