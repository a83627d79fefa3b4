/*
 * Routes four progress and binding notifications from a report source's COM connection point to
 * .NET handlers. The event provider holds the source's connection point container and connects on
 * the first subscription. Under a lock on itself it finds the connection point, advises a new sink
 * per handler, and records that sink's cookie. The COM source then calls every advised sink, and
 * each sink forwards the call only to the single handler stored in it. Removing a handler
 * unadvises the first sink carrying an equal delegate. Removing the last remaining sink releases
 * the connection point and drops the list, so the next subscription reconnects.
 */
namespace CRAXDRT
{
    using System;
    using System.Collections;
    using System.Security.Permissions;
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// Receives the ICrystalReportSourceEvents calls from COM; because no class interface is
    /// generated, COM reaches it only through that interface. An instance has only the slot for the
    /// event it was created for set, so the other three methods do nothing on it.
    /// </summary>
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    public sealed class ICrystalReportSourceEvents_SinkHelper : ICrystalReportSourceEvents {
        public ICrystalReportSourceEvents_OnProgressEventHandler m_OnProgressDelegate;
        public ICrystalReportSourceEvents_OnDataAvailableEventHandler m_OnDataAvailableDelegate;
        public ICrystalReportSourceEvents_OnStopBindingEventHandler m_OnStopBindingDelegate;
        public ICrystalReportSourceEvents_OnStartBindingEventHandler m_OnStartBindingDelegate;
        /// <summary>
        /// Advise cookie that the remove accessors pass to Unadvise to cut this sink's registration
        /// and no other.
        /// </summary>
        public int m_dwCookie;
        /// <summary>
        /// Passes the four values through unchanged; percentDone and the other numbers are not
        /// range-checked at this layer.
        /// </summary>
        public void OnProgress(int percentDone, int Status, int ValueType, string bstrDescription) {
            if ((m_OnProgressDelegate != null)) {
                m_OnProgressDelegate(percentDone, Status, ValueType, bstrDescription);
            }
        }
        /// <summary>
        /// The three objects are forwarded exactly as received from COM; this sink does nothing
        /// else with them.
        /// </summary>
        public void OnDataAvailable(object oCrvtStream, object oBindCtx, object oMoniker) {
            if ((m_OnDataAvailableDelegate != null)) {
                m_OnDataAvailableDelegate(oCrvtStream, oBindCtx, oMoniker);
            }
        }
        /// <summary>
        /// The HRESULT arrives as a plain int and the description is passed along as is. No
        /// exception is raised here for a failing code; interpreting it is left to the handler.
        /// </summary>
        public void OnStopBinding(int HRESULT, string bstrErrorDescription) {
            if ((m_OnStopBindingDelegate != null)) {
                m_OnStopBindingDelegate(HRESULT, bstrErrorDescription);
            }
        }
        public void OnStartBinding(int Options) {
            if ((m_OnStartBindingDelegate != null)) {
                m_OnStartBindingDelegate(Options);
            }
        }
        
        /// <summary>
        /// Creates a detached sink with cookie 0 and no handlers. The add accessors fill in the
        /// cookie after Advise and then the one handler.
        /// </summary>
        internal ICrystalReportSourceEvents_SinkHelper() {
            this.m_dwCookie = 0;
            this.m_OnProgressDelegate = null;
            this.m_OnDataAvailableDelegate = null;
            this.m_OnStopBindingDelegate = null;
            this.m_OnStartBindingDelegate = null;
        }
    }
    
    internal sealed partial class ICrystalReportSourceEvents_EventProvider : ICrystalReportSourceEvents_Event, System.IDisposable {
        /// <summary>
        /// Container given to the constructor, kept so that Init can look the connection point up
        /// again after a full disconnect.
        /// </summary>
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Sinks advised for all four events together. Init creates it, and it is set back to null
        /// together with the connection point when the last sink is removed.
        /// </summary>
        private ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// Null until the first add and after the last remove; the add accessors use this to decide
        /// whether to call Init.
        /// </summary>
        private UCOMIConnectionPoint m_ConnectionPoint;
        /// <summary>
        /// Finds the connection point for the source events interface by GUID and starts a fresh,
        /// empty sink list.
        /// </summary>
        private void Init() {
            UCOMIConnectionPoint tmp;
            tmp = null;
            Guid ConnectionPoint_guid = new Guid(new byte[] {
                        0xb3,
                        0x8f,
                        0xcc,
                        0x3d,
                        0x34,
                        0xc4,
                        0xd1,
                        0x11,
                        0xa8,
                        0x17,
                        0x0,
                        0xa0,
                        0xc9,
                        0x27,
                        0x84,
                        0xcd});
            // tmp receives the connection point through the out parameter and is copied to the
            // field afterwards.
            this.m_ConnectionPointContainer.FindConnectionPoint(ref ConnectionPoint_guid, out tmp);
            this.m_ConnectionPoint = tmp;
            this.m_aEventSinkHelpers = new ArrayList();
        }
        public event ICrystalReportSourceEvents_OnProgressEventHandler OnProgress {
            add {
                // Every accessor of every event takes the same lock on this provider, so sink list
                // changes and Advise or Unadvise calls made through it never interleave.
                System.Threading.Monitor.Enter(this);
                try {
                    // The first subscriber, or the first after everything was removed, triggers
                    // the connection setup.
                    if ((this.m_ConnectionPoint == null)) {
                        this.Init();
                    }
                    ICrystalReportSourceEvents_SinkHelper _SinkHelper = new ICrystalReportSourceEvents_SinkHelper();
                    int dwCookie = 0;
                    // The sink is registered with COM before its handler is assigned; the null
                    // check in OnProgress makes any call in that gap a no-op.
                    this.m_ConnectionPoint.Advise(_SinkHelper, out dwCookie);
                    _SinkHelper.m_dwCookie = dwCookie;
                    _SinkHelper.m_OnProgressDelegate = value;
                    // The list keeps the sink reachable and lets remove find it later by its
                    // handler.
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
                    // Zero when no list exists, so removing a handler that was never added, or
                    // removing after a full disconnect, does nothing.
                    count = ((this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count);
                    int i;
                    i = 0;
                    if ((0 < count)) {
                        do {
                            ICrystalReportSourceEvents_SinkHelper _SinkHelper = ((ICrystalReportSourceEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                            // A sink is matched by its OnProgress slot only. The same delegate
                            // subscribed to another event lives in a different sink and is not
                            // touched.
                            if (((_SinkHelper.m_OnProgressDelegate != null) 
                                        && Delegate.Equals(_SinkHelper.m_OnProgressDelegate, value))) {
                                this.m_aEventSinkHelpers.RemoveAt(i);
                                this.m_ConnectionPoint.Unadvise(_SinkHelper.m_dwCookie);
                                // Uses the count from before RemoveAt. With three sinks count is 3
                                // and two remain connected; only when count was 1 is the list now
                                // empty.
                                if ((1 < count)) {
                                    break;
                                }
                                // With no sinks left, the connection point wrapper is released and
                                // both fields are reset, so a later add starts over through Init.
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
        /// Same per-handler sink scheme as OnProgress, stored in and matched on the OnDataAvailable
        /// slot.
        /// </summary>
        public event ICrystalReportSourceEvents_OnDataAvailableEventHandler OnDataAvailable {
            add {
                System.Threading.Monitor.Enter(this);
                try {
                    if ((this.m_ConnectionPoint == null)) {
                        this.Init();
                    }
                    ICrystalReportSourceEvents_SinkHelper _SinkHelper = new ICrystalReportSourceEvents_SinkHelper();
                    int dwCookie = 0;
                    // A separate Advise is made for each subscription; the returned cookie
                    // identifies this sink's registration for the later Unadvise.
                    this.m_ConnectionPoint.Advise(_SinkHelper, out dwCookie);
                    _SinkHelper.m_dwCookie = dwCookie;
                    _SinkHelper.m_OnDataAvailableDelegate = value;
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
                            ICrystalReportSourceEvents_SinkHelper _SinkHelper = ((ICrystalReportSourceEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                            if (((_SinkHelper.m_OnDataAvailableDelegate != null) 
                                        && Delegate.Equals(_SinkHelper.m_OnDataAvailableDelegate, value))) {
                                // Removes first, then unadvises, then breaks, so index i is not
                                // used again after the list has shifted.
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
        /// OnStopBinding follows the same pattern; its remove accessor matches against
        /// m_OnStopBindingDelegate only.
        /// </summary>
        public event ICrystalReportSourceEvents_OnStopBindingEventHandler OnStopBinding {
            add {
                System.Threading.Monitor.Enter(this);
                try {
                    if ((this.m_ConnectionPoint == null)) {
                        this.Init();
                    }
                    ICrystalReportSourceEvents_SinkHelper _SinkHelper = new ICrystalReportSourceEvents_SinkHelper();
                    int dwCookie = 0;
                    this.m_ConnectionPoint.Advise(_SinkHelper, out dwCookie);
                    _SinkHelper.m_dwCookie = dwCookie;
                    _SinkHelper.m_OnStopBindingDelegate = value;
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
                            ICrystalReportSourceEvents_SinkHelper _SinkHelper = ((ICrystalReportSourceEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                            if (((_SinkHelper.m_OnStopBindingDelegate != null) 
                                        && Delegate.Equals(_SinkHelper.m_OnStopBindingDelegate, value))) {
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
        /// Fourth event. All four share the connection point and sink list, so the connection is
        /// released only when the list holds no sink for any event.
        /// </summary>
        public event ICrystalReportSourceEvents_OnStartBindingEventHandler OnStartBinding {
            add {
                System.Threading.Monitor.Enter(this);
                try {
                    if ((this.m_ConnectionPoint == null)) {
                        this.Init();
                    }
                    ICrystalReportSourceEvents_SinkHelper _SinkHelper = new ICrystalReportSourceEvents_SinkHelper();
                    int dwCookie = 0;
                    this.m_ConnectionPoint.Advise(_SinkHelper, out dwCookie);
                    _SinkHelper.m_dwCookie = dwCookie;
                    _SinkHelper.m_OnStartBindingDelegate = value;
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
                            ICrystalReportSourceEvents_SinkHelper _SinkHelper = ((ICrystalReportSourceEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                            if (((_SinkHelper.m_OnStartBindingDelegate != null) 
                                        && Delegate.Equals(_SinkHelper.m_OnStartBindingDelegate, value))) {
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
        /// Takes the container but does not connect. The cast to the container interface throws
        /// InvalidCastException for an object that does not support it.
        /// </summary>
        public ICrystalReportSourceEvents_EventProvider(object ConnectionPointContainer) {
            this.m_ConnectionPointContainer = ((UCOMIConnectionPointContainer)(ConnectionPointContainer));
        }

        #region IDisposable Members

        /// <summary>
        /// Calls Finalize directly and then suppresses the finalizer, so the garbage collector does
        /// not repeat it.
        /// </summary>
        public void Dispose() {
            this.Finalize();
            System.GC.SuppressFinalize(this);
        }

        #endregion
    }
}
