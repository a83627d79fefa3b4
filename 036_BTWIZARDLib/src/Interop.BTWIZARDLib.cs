/*
 * Adapts a COM connection point to four .NET events, so managed code can subscribe to the list
 * control's double-click, checkbox-changed, selection-changed and notify callbacks. The first
 * subscription lazily looks up the connection point on the container given to the constructor.
 * After that, every added handler gets its own sink helper, registered through Advise and kept in
 * a shared list together with its cookie. Removing a handler finds its helper, calls Unadvise, and
 * releases the connection point once the last helper is gone. All four add and remove accessors
 * lock on the instance, so changes to the shared list and connection point are serialized.
 */
#pragma warning disable 1591

namespace BTWIZARDLib {
    using System.Runtime.InteropServices;
    
    
    internal sealed partial class _IBtHtmlListEvents_EventProvider : _IBtHtmlListEvents_Event, System.IDisposable {
        
        /// <summary>
        /// Taken from the constructor argument and used only by Init to look up the connection
        /// point.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
        
        /// <summary>
        /// Holds one sink helper per subscribed handler, across all four events. It is null before
        /// the first subscription and again after the last one is removed, and it always becomes
        /// null or non-null together with m_ConnectionPoint.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        
        /// <summary>
        /// Null means nothing is subscribed. The add accessors test this field to decide whether
        /// Init must run.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;
        
        /// <summary>
        /// Runs only when m_ConnectionPoint is null, so replacing the helper list here never
        /// discards live subscriptions. It asks the container for the connection point matching the
        /// interface ID built below.
        /// </summary>
        private void Init() {
            System.Runtime.InteropServices.UCOMIConnectionPoint ConnectionPoint;
            ConnectionPoint = null;
            System.Guid iIDEventsGuid;
            {
                byte[] guidBytes = new byte[16];
                guidBytes[0] = ((byte)203);
                guidBytes[1] = ((byte)157);
                guidBytes[2] = ((byte)190);
                guidBytes[3] = ((byte)110);
                guidBytes[4] = ((byte)239);
                guidBytes[5] = ((byte)245);
                guidBytes[6] = ((byte)159);
                guidBytes[7] = ((byte)65);
                guidBytes[8] = ((byte)181);
                guidBytes[9] = ((byte)136);
                guidBytes[10] = ((byte)39);
                guidBytes[11] = ((byte)123);
                guidBytes[12] = ((byte)80);
                guidBytes[13] = ((byte)244);
                guidBytes[14] = ((byte)120);
                guidBytes[15] = ((byte)128);
                iIDEventsGuid = new System.Guid(guidBytes);
            }
            // The interface ID is passed by ref because the interop signature of
            // FindConnectionPoint requires it.
            this.m_ConnectionPointContainer.FindConnectionPoint(ref iIDEventsGuid, out ConnectionPoint);
            this.m_ConnectionPoint = ConnectionPoint;
            this.m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        /// <summary>
        /// The four events share the same add and remove pattern. They differ only in which
        /// delegate field of the sink helper is set and compared.
        /// </summary>
        public event _IBtHtmlListEvents_OnDblclickEventHandler OnDblclick {
            add {
                // Locking on this serializes subscription changes with the other three events,
                // since they all share the list and the connection point.
                System.Threading.Monitor.Enter(this);
                try {
                    // For example, after two handlers were added and both removed, this field is
                    // null again, so the next add repeats the lookup.
                    if ((this.m_ConnectionPoint == null)) {
                        this.Init();
                    }
                    // Each handler gets a separate helper and Advise call, so one handler maps to
                    // one cookie. The helper's other delegate fields stay null.
                    _IBtHtmlListEvents_SinkHelper SinkHelper = new _IBtHtmlListEvents_SinkHelper();
                    int cookie = 0;
                    // If Advise throws, the following lines do not run, and the helper is neither
                    // given a delegate nor recorded. The finally block still releases the lock.
                    this.m_ConnectionPoint.Advise(SinkHelper, out cookie);
                    // The cookie from Advise is the only way to detach this helper later through
                    // Unadvise.
                    SinkHelper.m_dwCookie = cookie;
                    SinkHelper.m_OnDblclickDelegate = value;
                    this.m_aEventSinkHelpers.Add(SinkHelper);
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove {
                System.Threading.Monitor.Enter(this);
                try {
                    // With no subscriptions the list is null, so the count is 0 and the loop is
                    // skipped. Removing a handler that was never added does nothing.
                    int eventSinkCount = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    for (
                    ; (index < eventSinkCount); 
                    ) {
                        _IBtHtmlListEvents_SinkHelper SinkHelper = ((_IBtHtmlListEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                        // Helpers belonging to the other events hold null here and are skipped.
                        // The delegate match uses Equals, so an equal delegate added twice is
                        // removed one entry at a time, first match first.
                        if (((SinkHelper.m_OnDblclickDelegate != null) 
                                    && (SinkHelper.m_OnDblclickDelegate.Equals(value) == true))) {
                            // The break that follows makes the stale eventSinkCount harmless,
                            // because the loop never reads the shortened list again.
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(SinkHelper.m_dwCookie);
                            // eventSinkCount is the count before removal. A value of 1 means the
                            // list is now empty, so the connection point is released and both
                            // fields return to null. With a count of 2, removing one handler
                            // leaves the connection point in place.
                            if ((eventSinkCount > 1) == false) {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                        index = (index + 1);
                    }
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// This follows the same pattern as OnDblclick but stores and matches
        /// m_OnCheckboxChangedDelegate.
        /// </summary>
        public event _IBtHtmlListEvents_OnCheckboxChangedEventHandler OnCheckboxChanged {
            add {
                System.Threading.Monitor.Enter(this);
                try {
                    if ((this.m_ConnectionPoint == null)) {
                        this.Init();
                    }
                    _IBtHtmlListEvents_SinkHelper SinkHelper = new _IBtHtmlListEvents_SinkHelper();
                    int cookie = 0;
                    this.m_ConnectionPoint.Advise(SinkHelper, out cookie);
                    SinkHelper.m_dwCookie = cookie;
                    SinkHelper.m_OnCheckboxChangedDelegate = value;
                    this.m_aEventSinkHelpers.Add(SinkHelper);
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove {
                System.Threading.Monitor.Enter(this);
                try {
                    int eventSinkCount = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    for (
                    ; (index < eventSinkCount); 
                    ) {
                        _IBtHtmlListEvents_SinkHelper SinkHelper = ((_IBtHtmlListEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                        if (((SinkHelper.m_OnCheckboxChangedDelegate != null) 
                                    && (SinkHelper.m_OnCheckboxChangedDelegate.Equals(value) == true))) {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(SinkHelper.m_dwCookie);
                            // This checks the count taken before RemoveAt, so release happens only
                            // when the removed helper was the last one for any event.
                            if ((eventSinkCount > 1) == false) {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                        index = (index + 1);
                    }
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// This follows the same pattern as OnDblclick but stores and matches
        /// m_SelectionChangedDelegate.
        /// </summary>
        public event _IBtHtmlListEvents_SelectionChangedEventHandler SelectionChanged {
            add {
                System.Threading.Monitor.Enter(this);
                try {
                    if ((this.m_ConnectionPoint == null)) {
                        this.Init();
                    }
                    _IBtHtmlListEvents_SinkHelper SinkHelper = new _IBtHtmlListEvents_SinkHelper();
                    int cookie = 0;
                    this.m_ConnectionPoint.Advise(SinkHelper, out cookie);
                    SinkHelper.m_dwCookie = cookie;
                    SinkHelper.m_SelectionChangedDelegate = value;
                    this.m_aEventSinkHelpers.Add(SinkHelper);
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove {
                System.Threading.Monitor.Enter(this);
                try {
                    int eventSinkCount = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    for (
                    ; (index < eventSinkCount); 
                    ) {
                        _IBtHtmlListEvents_SinkHelper SinkHelper = ((_IBtHtmlListEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                        if (((SinkHelper.m_SelectionChangedDelegate != null) 
                                    && (SinkHelper.m_SelectionChangedDelegate.Equals(value) == true))) {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(SinkHelper.m_dwCookie);
                            // Handlers still attached to other events keep the count above 1 and
                            // keep the connection point alive.
                            if ((eventSinkCount > 1) == false) {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                        index = (index + 1);
                    }
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// This follows the same pattern as OnDblclick but stores and matches m_NotifyDelegate.
        /// </summary>
        public event _IBtHtmlListEvents_NotifyEventHandler Notify {
            add {
                System.Threading.Monitor.Enter(this);
                try {
                    if ((this.m_ConnectionPoint == null)) {
                        this.Init();
                    }
                    _IBtHtmlListEvents_SinkHelper SinkHelper = new _IBtHtmlListEvents_SinkHelper();
                    int cookie = 0;
                    this.m_ConnectionPoint.Advise(SinkHelper, out cookie);
                    SinkHelper.m_dwCookie = cookie;
                    SinkHelper.m_NotifyDelegate = value;
                    this.m_aEventSinkHelpers.Add(SinkHelper);
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove {
                System.Threading.Monitor.Enter(this);
                try {
                    int eventSinkCount = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    for (
                    ; (index < eventSinkCount); 
                    ) {
                        _IBtHtmlListEvents_SinkHelper SinkHelper = ((_IBtHtmlListEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                        if (((SinkHelper.m_NotifyDelegate != null) 
                                    && (SinkHelper.m_NotifyDelegate.Equals(value) == true))) {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(SinkHelper.m_dwCookie);
                            // This is the same last-helper check as the other remove accessors.
                            // Afterward, a new add on any event runs Init again.
                            if ((eventSinkCount > 1) == false) {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                        index = (index + 1);
                    }
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }
        
        /// <summary>
        /// The cast throws InvalidCastException if the object is non-null and lacks the container
        /// interface. A null container is accepted here but makes Init fail at FindConnectionPoint
        /// on the first add.
        /// </summary>
        public _IBtHtmlListEvents_EventProvider(object container) {
            this.m_ConnectionPointContainer = ((System.Runtime.InteropServices.UCOMIConnectionPointContainer)(container));
        }
        
        /// <summary>
        /// This runs Finalize directly and then suppresses finalization, so the garbage collector
        /// does not run it a second time for this instance.
        /// </summary>
        public void Dispose() {
            this.Finalize();
            System.GC.SuppressFinalize(this);
        }
    }
}
#pragma warning restore 1591
