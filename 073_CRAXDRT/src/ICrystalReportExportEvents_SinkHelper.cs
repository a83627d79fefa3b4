/*
 * Bridges three export notifications from a COM connection point to .NET event handlers.
 * Subscribing to any of the provider's events locks the provider and, if needed, finds the
 * connection point on the container given to its constructor. It then registers a fresh sink
 * object with Advise, stores the returned cookie and the handler on that sink, and keeps the sink
 * in a list. When the COM source raises a notification it calls every advised sink, and each sink
 * forwards only to the one handler it holds. Unsubscribing finds the first sink holding an equal
 * handler, unadvises it by its cookie, and releases the connection point once no sink remains.
 */
namespace CRAXDRT
{
    using System;
    using System.Collections;
    using System.Security.Permissions;
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// COM-visible sink that receives the export interface's calls. ClassInterfaceType.None stops a
    /// class interface being generated, so COM reaches the object only through the interfaces it
    /// implements. The provider creates one instance per subscription and sets only one of the
    /// three delegate fields, leaving the others null.
    /// </summary>
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    public sealed class ICrystalReportExportEvents_SinkHelper : ICrystalReportExportEvents {
        /// <summary>
        /// The provider's remove accessors read these public fields to match a handler to the sink
        /// that carries it.
        /// </summary>
        public ICrystalReportExportEvents_ExportCompleteEventHandler m_ExportCompleteDelegate;
        public ICrystalReportExportEvents_ExportFailedEventHandler m_ExportFailedDelegate;
        public ICrystalReportExportEvents_ExportCancelledEventHandler m_ExportCancelledDelegate;
        /// <summary>
        /// Cookie returned by Advise for this sink; Unadvise needs it to detach exactly this
        /// registration when its handler is removed.
        /// </summary>
        public int m_dwCookie;
        /// <summary>
        /// Called by the COM source on every advised sink. A sink whose slot for this event is null
        /// ignores the call, which is what happens on sinks created for the other two events.
        /// </summary>
        public void ExportComplete(string FileName, string ServerName) {
            if ((m_ExportCompleteDelegate != null)) {
                m_ExportCompleteDelegate(FileName, ServerName);
            }
        }
        public void ExportFailed() {
            if ((m_ExportFailedDelegate != null)) {
                m_ExportFailedDelegate();
            }
        }
        public void ExportCancelled() {
            if ((m_ExportCancelledDelegate != null)) {
                m_ExportCancelledDelegate();
            }
        }
        
        /// <summary>
        /// Internal, so only code in this assembly creates sinks. The cookie starts at 0 and all
        /// slots start null; the add accessor fills in the cookie after Advise and then one
        /// handler.
        /// </summary>
        internal ICrystalReportExportEvents_SinkHelper() {
            this.m_dwCookie = 0;
            this.m_ExportCompleteDelegate = null;
            this.m_ExportFailedDelegate = null;
            this.m_ExportCancelledDelegate = null;
        }
    }
    
    internal sealed partial class ICrystalReportExportEvents_EventProvider : ICrystalReportExportEvents_Event, System.IDisposable {
        /// <summary>
        /// Source object cast from the constructor argument. It is kept for the provider's whole
        /// life because Init asks it for the connection point again each time the connection has
        /// been released.
        /// </summary>
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Every sink currently advised, in subscription order. It is null before the first
        /// subscription and again after the last one is removed, and the remove accessors treat
        /// null as zero subscriptions.
        /// </summary>
        private ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// Connection point for the export interface. Null means not connected, and the add
        /// accessors test it to decide whether Init must run first.
        /// </summary>
        private UCOMIConnectionPoint m_ConnectionPoint;
        /// <summary>
        /// Looks up the connection point by its interface GUID and starts an empty sink list. It
        /// runs only when m_ConnectionPoint is null, so the list is recreated together with the
        /// connection after a full unsubscribe.
        /// </summary>
        private void Init() {
            UCOMIConnectionPoint tmp;
            tmp = null;
            Guid ConnectionPoint_guid = new Guid(new byte[] {
                        0x61,
                        0x37,
                        0x77,
                        0x4d,
                        0xd4,
                        0xa,
                        0xd2,
                        0x11,
                        0xbf,
                        0x1,
                        0x0,
                        0xa0,
                        0xc9,
                        0x5a,
                        0x6a,
                        0x5c});
            // The connection point comes back through tmp and is copied to the field only after
            // the call returns.
            this.m_ConnectionPointContainer.FindConnectionPoint(ref ConnectionPoint_guid, out tmp);
            this.m_ConnectionPoint = tmp;
            this.m_aEventSinkHelpers = new ArrayList();
        }
        public event ICrystalReportExportEvents_ExportCompleteEventHandler ExportComplete {
            add {
                // Locks on the provider itself, so concurrent add and remove calls for any of the
                // three events see a consistent connection point and sink list.
                System.Threading.Monitor.Enter(this);
                try {
                    // Connects lazily on the first subscription, or again after the last one was
                    // removed.
                    if ((this.m_ConnectionPoint == null)) {
                        this.Init();
                    }
                    // Each subscription gets its own sink and its own Advise cookie. Adding the
                    // same handler twice therefore creates two registrations, and the COM source
                    // calls both.
                    ICrystalReportExportEvents_SinkHelper _SinkHelper = new ICrystalReportExportEvents_SinkHelper();
                    int dwCookie = 0;
                    // Advise runs before the handler is stored, so a callback arriving in between
                    // finds a null delegate and is skipped. If Advise throws, the sink is never
                    // added to the list and the finally block still releases the lock.
                    this.m_ConnectionPoint.Advise(_SinkHelper, out dwCookie);
                    _SinkHelper.m_dwCookie = dwCookie;
                    _SinkHelper.m_ExportCompleteDelegate = value;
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
                    // A null list means nothing is subscribed; count becomes 0 and the search is
                    // skipped.
                    count = ((this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count);
                    int i;
                    i = 0;
                    if ((0 < count)) {
                        do {
                            ICrystalReportExportEvents_SinkHelper _SinkHelper = ((ICrystalReportExportEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                            // Only sinks holding a handler for this event can match.
                            // Delegate.Equals compares target and method, so a newly created
                            // delegate for the same method and object matches the one added
                            // earlier.
                            if (((_SinkHelper.m_ExportCompleteDelegate != null) 
                                        && Delegate.Equals(_SinkHelper.m_ExportCompleteDelegate, value))) {
                                // Only the first matching sink is removed. The loop breaks right
                                // after RemoveAt, so the shifted indices are never read.
                                this.m_aEventSinkHelpers.RemoveAt(i);
                                this.m_ConnectionPoint.Unadvise(_SinkHelper.m_dwCookie);
                                // count was taken before the removal. With two sinks count is 2,
                                // so one sink remains and the connection stays open. With a single
                                // sink count is 1, and the code falls through to tear down the
                                // connection.
                                if ((1 < count)) {
                                    break;
                                }
                                // Releases the runtime wrapper's reference to the connection
                                // point, then clears both fields so the next add runs Init again.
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
        /// Same subscription scheme as ExportComplete, but the handler goes into the sink's
        /// ExportFailed slot, and only that slot is matched on removal.
        /// </summary>
        public event ICrystalReportExportEvents_ExportFailedEventHandler ExportFailed {
            add {
                System.Threading.Monitor.Enter(this);
                try {
                    if ((this.m_ConnectionPoint == null)) {
                        this.Init();
                    }
                    ICrystalReportExportEvents_SinkHelper _SinkHelper = new ICrystalReportExportEvents_SinkHelper();
                    int dwCookie = 0;
                    this.m_ConnectionPoint.Advise(_SinkHelper, out dwCookie);
                    _SinkHelper.m_dwCookie = dwCookie;
                    _SinkHelper.m_ExportFailedDelegate = value;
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
                    count = ((this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count);
                    int i;
                    i = 0;
                    if ((0 < count)) {
                        do {
                            ICrystalReportExportEvents_SinkHelper _SinkHelper = ((ICrystalReportExportEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                            if (((_SinkHelper.m_ExportFailedDelegate != null) 
                                        && Delegate.Equals(_SinkHelper.m_ExportFailedDelegate, value))) {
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
        /// Third event using the same scheme. All three events share one connection point and one
        /// sink list, so the connection is released only when no sink for any of them remains.
        /// </summary>
        public event ICrystalReportExportEvents_ExportCancelledEventHandler ExportCancelled {
            add {
                System.Threading.Monitor.Enter(this);
                try {
                    if ((this.m_ConnectionPoint == null)) {
                        this.Init();
                    }
                    ICrystalReportExportEvents_SinkHelper _SinkHelper = new ICrystalReportExportEvents_SinkHelper();
                    int dwCookie = 0;
                    this.m_ConnectionPoint.Advise(_SinkHelper, out dwCookie);
                    _SinkHelper.m_dwCookie = dwCookie;
                    _SinkHelper.m_ExportCancelledDelegate = value;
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
                    count = ((this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count);
                    int i;
                    i = 0;
                    if ((0 < count)) {
                        do {
                            ICrystalReportExportEvents_SinkHelper _SinkHelper = ((ICrystalReportExportEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                            if (((_SinkHelper.m_ExportCancelledDelegate != null) 
                                        && Delegate.Equals(_SinkHelper.m_ExportCancelledDelegate, value))) {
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
        /// Only stores the container; nothing is connected until the first handler is added. The
        /// cast throws InvalidCastException if the object does not implement the container
        /// interface.
        /// </summary>
        public ICrystalReportExportEvents_EventProvider(object ConnectionPointContainer) {
            this.m_ConnectionPointContainer = ((UCOMIConnectionPointContainer)(ConnectionPointContainer));
        }

        #region IDisposable Members

        /// <summary>
        /// Runs Finalize directly, then SuppressFinalize keeps the garbage collector from running
        /// it a second time for this object.
        /// </summary>
        public void Dispose() {
            this.Finalize();
            System.GC.SuppressFinalize(this);
        }

        #endregion
    }
}
