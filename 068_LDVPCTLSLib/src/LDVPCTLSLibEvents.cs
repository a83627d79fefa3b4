namespace LDVPCTLSLib
{
    using System;
    using System.Runtime.InteropServices;
    using System.Threading;

    // The Guid is the one _DLDVPActionsEvents_EventProvider asks the connection point for.
    [ComImport]
    [Guid("4128E693-4BB9-11D1-8190-00A0C95C0756")]
    public interface _DLDVPActionsEvents
    {
    }

    [ComEventInterface(typeof(_DLDVPActionsEvents), typeof(_DLDVPActionsEvents_EventProvider))]
    [ComVisible(false)]
    public interface _DLDVPActionsEvents_Event
    {
    }

    internal sealed partial class _DLDVPActionsEvents_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Cleanup()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_DLDVPActionsEvents_SinkHelper helper in this.m_aEventSinkHelpers)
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

    // The Guid is the one _DLDVPEditEvents_EventProvider asks the connection point for.
    [ComImport]
    [Guid("592DC44E-4977-11D1-818D-00A0C95C0756")]
    public interface _DLDVPEditEvents
    {
    }

    [ComEventInterface(typeof(_DLDVPEditEvents), typeof(_DLDVPEditEvents_EventProvider))]
    [ComVisible(false)]
    public interface _DLDVPEditEvents_Event
    {
    }

    internal sealed partial class _DLDVPEditEvents_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Cleanup()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_DLDVPEditEvents_SinkHelper helper in this.m_aEventSinkHelpers)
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

    // The Guid is the one _DLDVPExtensionsEvents_EventProvider asks the connection point for.
    [ComImport]
    [Guid("C8592489-513E-11D1-8194-00A0C95C0756")]
    public interface _DLDVPExtensionsEvents
    {
    }

    [ComEventInterface(typeof(_DLDVPExtensionsEvents), typeof(_DLDVPExtensionsEvents_EventProvider))]
    [ComVisible(false)]
    public interface _DLDVPExtensionsEvents_Event
    {
    }

    // The Guid is the one _DLDVPFtpBbsConfigEvents_EventProvider asks the connection point for.
    [ComImport]
    [Guid("B91B0CAC-D866-11D1-B78C-00A0C99C7131")]
    public interface _DLDVPFtpBbsConfigEvents
    {
    }

    [ComEventInterface(typeof(_DLDVPFtpBbsConfigEvents), typeof(_DLDVPFtpBbsConfigEvents_EventProvider))]
    [ComVisible(false)]
    public interface _DLDVPFtpBbsConfigEvents_Event
    {
    }

    [ComEventInterface(typeof(_DLDVPResultsEvents), typeof(_DLDVPResultsEvents_EventProvider))]
    [ComVisible(false)]
    public interface _DLDVPResultsEvents_Event
    {
        event LDVPCTLSLib._DLDVPResultsEvents_StoptheScanEventHandler StoptheScan;

        event LDVPCTLSLib._DLDVPResultsEvents_PausetheScanEventHandler PausetheScan;

        event LDVPCTLSLib._DLDVPResultsEvents_StarttheScanEventHandler StarttheScan;

        event LDVPCTLSLib._DLDVPResultsEvents_AddToQuarantineEventHandler AddToQuarantine;

        event LDVPCTLSLib._DLDVPResultsEvents_ScanDeliverEventHandler ScanDeliver;

        event LDVPCTLSLib._DLDVPResultsEvents_FilterEventsEventHandler FilterEvents;

        event LDVPCTLSLib._DLDVPResultsEvents_ActionRequestedEventHandler ActionRequested;

        // LDVPResultsClass also has _DLDVPResults's method ShowDetails, so this event takes the
        // interface's name as its prefix.
        event LDVPCTLSLib._DLDVPResultsEvents_ShowDetailsEventHandler _DLDVPResultsEvents_Event_ShowDetails;

        event LDVPCTLSLib._DLDVPResultsEvents_SelectionChangedEventHandler SelectionChanged;

        event LDVPCTLSLib._DLDVPResultsEvents_DestroyingItemEventHandler DestroyingItem;
    }

    internal sealed partial class _DLDVPResultsEvents_EventProvider
    {
        event LDVPCTLSLib._DLDVPResultsEvents_StoptheScanEventHandler _DLDVPResultsEvents_Event.StoptheScan
        {
            add { this.add_StoptheScan(value); }
            remove { this.remove_StoptheScan(value); }
        }

        event LDVPCTLSLib._DLDVPResultsEvents_PausetheScanEventHandler _DLDVPResultsEvents_Event.PausetheScan
        {
            add { this.add_PausetheScan(value); }
            remove { this.remove_PausetheScan(value); }
        }

        event LDVPCTLSLib._DLDVPResultsEvents_StarttheScanEventHandler _DLDVPResultsEvents_Event.StarttheScan
        {
            add { this.add_StarttheScan(value); }
            remove { this.remove_StarttheScan(value); }
        }

        event LDVPCTLSLib._DLDVPResultsEvents_AddToQuarantineEventHandler _DLDVPResultsEvents_Event.AddToQuarantine
        {
            add { this.add_AddToQuarantine(value); }
            remove { this.remove_AddToQuarantine(value); }
        }

        event LDVPCTLSLib._DLDVPResultsEvents_ScanDeliverEventHandler _DLDVPResultsEvents_Event.ScanDeliver
        {
            add { this.add_ScanDeliver(value); }
            remove { this.remove_ScanDeliver(value); }
        }

        event LDVPCTLSLib._DLDVPResultsEvents_FilterEventsEventHandler _DLDVPResultsEvents_Event.FilterEvents
        {
            add { this.add_FilterEvents(value); }
            remove { this.remove_FilterEvents(value); }
        }

        event LDVPCTLSLib._DLDVPResultsEvents_ActionRequestedEventHandler _DLDVPResultsEvents_Event.ActionRequested
        {
            add { this.add_ActionRequested(value); }
            remove { this.remove_ActionRequested(value); }
        }

        event LDVPCTLSLib._DLDVPResultsEvents_ShowDetailsEventHandler _DLDVPResultsEvents_Event._DLDVPResultsEvents_Event_ShowDetails
        {
            add { this.add_ShowDetails(value); }
            remove { this.remove_ShowDetails(value); }
        }

        event LDVPCTLSLib._DLDVPResultsEvents_SelectionChangedEventHandler _DLDVPResultsEvents_Event.SelectionChanged
        {
            add { this.add_SelectionChanged(value); }
            remove { this.remove_SelectionChanged(value); }
        }

        event LDVPCTLSLib._DLDVPResultsEvents_DestroyingItemEventHandler _DLDVPResultsEvents_Event.DestroyingItem
        {
            add { this.add_DestroyingItem(value); }
            remove { this.remove_DestroyingItem(value); }
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        ~_DLDVPResultsEvents_EventProvider()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_DLDVPResultsEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                    this.m_ConnectionPoint = null;
                    this.m_aEventSinkHelpers = null;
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

    // The Guid is the one _DLDVPUpdateManagerEvents_EventProvider asks the connection point for.
    [ComImport]
    [Guid("D99C2AD9-AE36-11D1-8220-00A0C95C0756")]
    public interface _DLDVPUpdateManagerEvents
    {
    }

    [ComEventInterface(typeof(_DLDVPUpdateManagerEvents), typeof(_DLDVPUpdateManagerEvents_EventProvider))]
    [ComVisible(false)]
    public interface _DLDVPUpdateManagerEvents_Event
    {
    }

    // The Guid is the one _DLDVPUpdateSetupEvents_EventProvider asks the connection point for.
    [ComImport]
    [Guid("407FE4A9-5D36-11D2-80D5-00A0C9749E83")]
    public interface _DLDVPUpdateSetupEvents
    {
    }

    [ComEventInterface(typeof(_DLDVPUpdateSetupEvents), typeof(_DLDVPUpdateSetupEvents_EventProvider))]
    [ComVisible(false)]
    public interface _DLDVPUpdateSetupEvents_Event
    {
    }

    internal sealed partial class _DLDVPUpdateSetupEvents_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Cleanup()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_DLDVPUpdateSetupEvents_SinkHelper helper in this.m_aEventSinkHelpers)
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

    [ComEventInterface(typeof(_DLDVPVirusDetailsEvents), typeof(_DLDVPVirusDetailsEvents_EventProvider))]
    [ComVisible(false)]
    public interface _DLDVPVirusDetailsEvents_Event
    {
        event _DLDVPVirusDetailsEvents_NextEventHandler Next;

        event _DLDVPVirusDetailsEvents_PreviousEventHandler Previous;

        event _DLDVPVirusDetailsEvents_DialogClosedEventHandler DialogClosed;
    }

    internal sealed partial class _DLDVPVirusDetailsEvents_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Cleanup()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_DLDVPVirusDetailsEvents_SinkHelper helper in this.m_aEventSinkHelpers)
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

    public partial class LDVPResultsClass
    {
        public virtual extern event LDVPCTLSLib._DLDVPResultsEvents_StoptheScanEventHandler StoptheScan;

        public virtual extern event LDVPCTLSLib._DLDVPResultsEvents_PausetheScanEventHandler PausetheScan;

        public virtual extern event LDVPCTLSLib._DLDVPResultsEvents_StarttheScanEventHandler StarttheScan;

        public virtual extern event LDVPCTLSLib._DLDVPResultsEvents_AddToQuarantineEventHandler AddToQuarantine;

        public virtual extern event LDVPCTLSLib._DLDVPResultsEvents_ScanDeliverEventHandler ScanDeliver;

        public virtual extern event LDVPCTLSLib._DLDVPResultsEvents_FilterEventsEventHandler FilterEvents;

        public virtual extern event LDVPCTLSLib._DLDVPResultsEvents_ActionRequestedEventHandler ActionRequested;

        public virtual extern event LDVPCTLSLib._DLDVPResultsEvents_ShowDetailsEventHandler _DLDVPResultsEvents_Event_ShowDetails;

        public virtual extern event LDVPCTLSLib._DLDVPResultsEvents_SelectionChangedEventHandler SelectionChanged;

        public virtual extern event LDVPCTLSLib._DLDVPResultsEvents_DestroyingItemEventHandler DestroyingItem;
    }

    public partial class LDVPVirusDetailsClass
    {
        public virtual extern event _DLDVPVirusDetailsEvents_NextEventHandler Next;

        public virtual extern event _DLDVPVirusDetailsEvents_PreviousEventHandler Previous;

        public virtual extern event _DLDVPVirusDetailsEvents_DialogClosedEventHandler DialogClosed;
    }

    // The coclass interfaces carry the Guid of their coclass's default interface.
    [ComImport]
    [CoClass(typeof(LDVPFtpBbsConfigClass))]
    [Guid("B91B0CAB-D866-11D1-B78C-00A0C99C7131")]
    public interface LDVPFtpBbsConfig : _DLDVPFtpBbsConfig, _DLDVPFtpBbsConfigEvents_Event
    {
    }

    [ComImport]
    [CoClass(typeof(LDVPResultsClass))]
    [Guid("592DC44A-4977-11D1-818D-00A0C95C0756")]
    public interface LDVPResults : _DLDVPResults, _DLDVPResultsEvents_Event
    {
    }

    [ComImport]
    [CoClass(typeof(LDVPUpdateManagerClass))]
    [Guid("D99C2AD8-AE36-11D1-8220-00A0C95C0756")]
    public interface LDVPUpdateManager : _DLDVPUpdateManager, _DLDVPUpdateManagerEvents_Event
    {
    }

    [ComImport]
    [CoClass(typeof(LDVPUpdateSetupClass))]
    [Guid("407FE4A8-5D36-11D2-80D5-00A0C9749E83")]
    public interface LDVPUpdateSetup : _DLDVPUpdateSetup, _DLDVPUpdateSetupEvents_Event
    {
    }

    [ComImport]
    [CoClass(typeof(LDVPVirusDetailsClass))]
    [Guid("FC894626-B91D-11D1-8254-00A0C95C0756")]
    public interface LDVPVirusDetails : _DLDVPVirusDetails, _DLDVPVirusDetailsEvents_Event
    {
    }

    [ComImport]
    [CoClass(typeof(LDVPActionsClass))]
    [Guid("4128E692-4BB9-11D1-8190-00A0C95C0756")]
    public interface LDVPActions : _DLDVPActions, _DLDVPActionsEvents_Event
    {
    }

    [ComImport]
    [CoClass(typeof(LDVPEditClass))]
    [Guid("592DC44D-4977-11D1-818D-00A0C95C0756")]
    public interface LDVPEdit : _DLDVPEdit, _DLDVPEditEvents_Event
    {
    }

    [ComImport]
    [CoClass(typeof(LDVPExtensionsClass))]
    [Guid("C8592488-513E-11D1-8194-00A0C95C0756")]
    public interface LDVPExtensions : _DLDVPExtensions, _DLDVPExtensionsEvents_Event
    {
    }
}
