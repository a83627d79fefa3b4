/*
 * Delivers four report events from a COM connection point to .NET handlers, two of which can send
 * values back to the caller. The provider connects on the first handler added. Under a lock on
 * itself it creates and advises one sink per handler, keeping each sink with its Advise cookie in
 * a shared list. When COM fires an event, each advised sink calls its stored handler if that
 * handler belongs to the fired event, passing ref arguments through so the handler's changes reach
 * the caller. Removing a handler unadvises its sink, and removing the final sink releases the
 * connection point.
 */
namespace CRAXDRT
{
    using System;
    using System.Collections;
    using System.Security.Permissions;
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// Sink implementing the report event interface for COM. With ClassInterfaceType.None no class
    /// interface is exposed, only IReportEvent.
    /// </summary>
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    public sealed class IReportEvent_SinkHelper : IReportEvent {
        public IReportEvent_FieldMappingEventHandler m_FieldMappingDelegate;
        public IReportEvent_AfterFormatPageEventHandler m_AfterFormatPageDelegate;
        public IReportEvent_BeforeFormatPageEventHandler m_BeforeFormatPageDelegate;
        public IReportEvent_NoDataEventHandler m_NoDataDelegate;
        /// <summary>
        /// Cookie from Advise, stored after registration and used by Unadvise in the remove
        /// accessors.
        /// </summary>
        public int m_dwCookie;
        /// <summary>
        /// pContext and CancelAction are passed by reference. A handler that sets CancelAction to
        /// true or replaces pContext changes the values the COM caller sees after this returns.
        /// With no handler, both come back untouched.
        /// </summary>
        public void FieldMapping(ref object pContext, object Object, ref bool CancelAction) {
            if ((m_FieldMappingDelegate != null)) {
                m_FieldMappingDelegate(ref pContext, Object, ref CancelAction);
            }
        }
        /// <summary>
        /// The page number is passed through unchanged.
        /// </summary>
        public void AfterFormatPage(int PageNumber) {
            if ((m_AfterFormatPageDelegate != null)) {
                m_AfterFormatPageDelegate(PageNumber);
            }
        }
        public void BeforeFormatPage(int PageNumber) {
            if ((m_BeforeFormatPageDelegate != null)) {
                m_BeforeFormatPageDelegate(PageNumber);
            }
        }
        /// <summary>
        /// A handler can set CancelAction to report cancellation back through the ref argument;
        /// without a handler the caller's value stays as it was.
        /// </summary>
        public void NoData(ref bool CancelAction) {
            if ((m_NoDataDelegate != null)) {
                m_NoDataDelegate(ref CancelAction);
            }
        }
        
        /// <summary>
        /// All slots start null and the cookie starts at 0 until the add accessor advises the sink
        /// and assigns one handler.
        /// </summary>
        internal IReportEvent_SinkHelper() {
            this.m_dwCookie = 0;
            this.m_FieldMappingDelegate = null;
            this.m_AfterFormatPageDelegate = null;
            this.m_BeforeFormatPageDelegate = null;
            this.m_NoDataDelegate = null;
        }
    }
    
    internal sealed partial class IReportEvent_EventProvider : IReportEvent_Event, System.IDisposable {
        /// <summary>
        /// Cast in the constructor and kept for the provider's lifetime, so Init can run more than
        /// once.
        /// </summary>
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Shared by all four events; holds one sink per completed add, in the order they were
        /// added.
        /// </summary>
        private ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// Connection point for IReportEvent; null both before the first add and after the last
        /// remove.
        /// </summary>
        private UCOMIConnectionPoint m_ConnectionPoint;
        /// <summary>
        /// Connects to the report event interface and resets the sink list. Only the add accessors
        /// call it, and only while no connection exists.
        /// </summary>
        private void Init() {
            UCOMIConnectionPoint tmp;
            tmp = null;
            Guid ConnectionPoint_guid = new Guid(new byte[] {
                        0x2,
                        0x68,
                        0x37,
                        0xaf,
                        0x20,
                        0x61,
                        0x28,
                        0x4e,
                        0x96,
                        0xdd,
                        0x63,
                        0xfd,
                        0x2d,
                        0xc2,
                        0x7b,
                        0x7a});
            // The connection point comes back through tmp and is stored only after the call
            // returns.
            this.m_ConnectionPointContainer.FindConnectionPoint(ref ConnectionPoint_guid, out tmp);
            this.m_ConnectionPoint = tmp;
            this.m_aEventSinkHelpers = new ArrayList();
        }
        public event IReportEvent_FieldMappingEventHandler FieldMapping {
            add {
                // Lock on the provider: add and remove for all four events are serialized,
                // including the COM Advise and Unadvise calls.
                System.Threading.Monitor.Enter(this);
                try {
                    if ((this.m_ConnectionPoint == null)) {
                        this.Init();
                    }
                    IReportEvent_SinkHelper _SinkHelper = new IReportEvent_SinkHelper();
                    int dwCookie = 0;
                    // The handler is set after Advise; if COM raises FieldMapping in between, the
                    // sink's null check skips the call.
                    this.m_ConnectionPoint.Advise(_SinkHelper, out dwCookie);
                    _SinkHelper.m_dwCookie = dwCookie;
                    _SinkHelper.m_FieldMappingDelegate = value;
                    this.m_aEventSinkHelpers.Add(_SinkHelper);
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove {
                System.Threading.Monitor.Enter(this);
                try {
                    int count;
                    // Treats a missing list as zero entries, so a remove before any add, or after
                    // disconnection, is a no-op.
                    count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                    int i;
                    i = 0;
                    if ((0 < count)) {
                        do {
                            IReportEvent_SinkHelper _SinkHelper = ((IReportEvent_SinkHelper)(this.m_aEventSinkHelpers[i]));
                            // Delegate.Equals compares by invocation target and method, not by
                            // reference, so removal works with a fresh delegate for the same
                            // method.
                            if (((_SinkHelper.m_FieldMappingDelegate != null) 
                                        && Delegate.Equals(_SinkHelper.m_FieldMappingDelegate, value))) {
                                this.m_aEventSinkHelpers.RemoveAt(i);
                                this.m_ConnectionPoint.Unadvise(_SinkHelper.m_dwCookie);
                                // Example: three FieldMapping sinks and one NoData sink give count
                                // 4. Removing one FieldMapping handler leaves three sinks, and the
                                // connection stays open.
                                if ((1 < count)) {
                                    break;
                                }
                                // count was 1, so the list is now empty: the runtime wrapper for
                                // the connection point is released and both fields return to null.
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                                break;
                            }
                            i = (i + 1);
                        }
                        while ((i < count));
                    }
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        /// <summary>
        /// AfterFormatPage uses the same add and remove scheme, with its handler stored in the
        /// sink's m_AfterFormatPageDelegate.
        /// </summary>
        public event IReportEvent_AfterFormatPageEventHandler AfterFormatPage {
            add {
                System.Threading.Monitor.Enter(this);
                try {
                    if ((this.m_ConnectionPoint == null)) {
                        this.Init();
                    }
                    IReportEvent_SinkHelper _SinkHelper = new IReportEvent_SinkHelper();
                    int dwCookie = 0;
                    this.m_ConnectionPoint.Advise(_SinkHelper, out dwCookie);
                    _SinkHelper.m_dwCookie = dwCookie;
                    _SinkHelper.m_AfterFormatPageDelegate = value;
                    this.m_aEventSinkHelpers.Add(_SinkHelper);
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove {
                System.Threading.Monitor.Enter(this);
                try {
                    int count;
                    count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                    int i;
                    i = 0;
                    if ((0 < count)) {
                        do {
                            IReportEvent_SinkHelper _SinkHelper = ((IReportEvent_SinkHelper)(this.m_aEventSinkHelpers[i]));
                            if (((_SinkHelper.m_AfterFormatPageDelegate != null) 
                                        && Delegate.Equals(_SinkHelper.m_AfterFormatPageDelegate, value))) {
                                this.m_aEventSinkHelpers.RemoveAt(i);
                                this.m_ConnectionPoint.Unadvise(_SinkHelper.m_dwCookie);
                                if ((1 < count)) {
                                    break;
                                }
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                                break;
                            }
                            i = (i + 1);
                        }
                        while ((i < count));
                    }
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        /// <summary>
        /// BeforeFormatPage uses the same scheme. A handler added here is not found by removing it
        /// from AfterFormatPage, since matching checks only this event's slot.
        /// </summary>
        public event IReportEvent_BeforeFormatPageEventHandler BeforeFormatPage {
            add {
                System.Threading.Monitor.Enter(this);
                try {
                    if ((this.m_ConnectionPoint == null)) {
                        this.Init();
                    }
                    IReportEvent_SinkHelper _SinkHelper = new IReportEvent_SinkHelper();
                    int dwCookie = 0;
                    this.m_ConnectionPoint.Advise(_SinkHelper, out dwCookie);
                    _SinkHelper.m_dwCookie = dwCookie;
                    _SinkHelper.m_BeforeFormatPageDelegate = value;
                    this.m_aEventSinkHelpers.Add(_SinkHelper);
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove {
                System.Threading.Monitor.Enter(this);
                try {
                    int count;
                    count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                    int i;
                    i = 0;
                    if ((0 < count)) {
                        do {
                            IReportEvent_SinkHelper _SinkHelper = ((IReportEvent_SinkHelper)(this.m_aEventSinkHelpers[i]));
                            if (((_SinkHelper.m_BeforeFormatPageDelegate != null) 
                                        && Delegate.Equals(_SinkHelper.m_BeforeFormatPageDelegate, value))) {
                                this.m_aEventSinkHelpers.RemoveAt(i);
                                this.m_ConnectionPoint.Unadvise(_SinkHelper.m_dwCookie);
                                if ((1 < count)) {
                                    break;
                                }
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                                break;
                            }
                            i = (i + 1);
                        }
                        while ((i < count));
                    }
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        /// <summary>
        /// NoData follows the same pattern as the other three events, each subscription getting its
        /// own advised sink.
        /// </summary>
        public event IReportEvent_NoDataEventHandler NoData {
            add {
                System.Threading.Monitor.Enter(this);
                try {
                    if ((this.m_ConnectionPoint == null)) {
                        this.Init();
                    }
                    IReportEvent_SinkHelper _SinkHelper = new IReportEvent_SinkHelper();
                    int dwCookie = 0;
                    this.m_ConnectionPoint.Advise(_SinkHelper, out dwCookie);
                    _SinkHelper.m_dwCookie = dwCookie;
                    _SinkHelper.m_NoDataDelegate = value;
                    this.m_aEventSinkHelpers.Add(_SinkHelper);
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove {
                System.Threading.Monitor.Enter(this);
                try {
                    int count;
                    count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                    int i;
                    i = 0;
                    if ((0 < count)) {
                        do {
                            IReportEvent_SinkHelper _SinkHelper = ((IReportEvent_SinkHelper)(this.m_aEventSinkHelpers[i]));
                            if (((_SinkHelper.m_NoDataDelegate != null) 
                                        && Delegate.Equals(_SinkHelper.m_NoDataDelegate, value))) {
                                // The sink leaves the list before Unadvise runs. If Unadvise
                                // throws, the sink is already gone from the list and the finally
                                // block still releases the lock.
                                this.m_aEventSinkHelpers.RemoveAt(i);
                                this.m_ConnectionPoint.Unadvise(_SinkHelper.m_dwCookie);
                                if ((1 < count)) {
                                    break;
                                }
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                                break;
                            }
                            i = (i + 1);
                        }
                        while ((i < count));
                    }
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        /// <summary>
        /// Stores the container only; connecting waits for the first add.
        /// </summary>
        public IReportEvent_EventProvider(object ConnectionPointContainer) {
            this.m_ConnectionPointContainer = ((UCOMIConnectionPointContainer)(ConnectionPointContainer));
        }

        #region IDisposable Members

        /// <summary>
        /// Calls Finalize directly, then SuppressFinalize stops the garbage collector from running
        /// it again.
        /// </summary>
        public void Dispose() {
            this.Finalize();
            System.GC.SuppressFinalize(this);
        }

        #endregion
    }
}
