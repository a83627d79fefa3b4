/*
 * Forwards the single section format event from a COM connection point to .NET handlers. The
 * provider connects lazily on the first handler added. Under a lock on itself it advises one sink
 * per handler and keeps each sink and its cookie together in a list. Each format call from COM
 * reaches every advised sink, and each sink calls its own handler with the section object.
 * Removing a handler unadvises the first sink holding an equal delegate, and the last removal
 * releases the connection point.
 */
namespace CRAXDRT
{
    using System;
    using System.Collections;
    using System.Security.Permissions;
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// COM sink for ISectionEvent. It has one handler slot, so each sink the provider creates
    /// stands for one format subscription.
    /// </summary>
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    public sealed class ISectionEvent_SinkHelper : ISectionEvent {
        public ISectionEvent_formatEventHandler m_formatDelegate;
        public int m_dwCookie;
        /// <summary>
        /// Passes the section object to the handler as received; a null slot means the call is
        /// ignored.
        /// </summary>
        public void format(Object Section) {
            if ((m_formatDelegate != null)) {
                m_formatDelegate(Section);
            }
        }
        
        internal ISectionEvent_SinkHelper() {
            this.m_dwCookie = 0;
            this.m_formatDelegate = null;
        }
    }
    
    internal sealed partial class ISectionEvent_EventProvider : ISectionEvent_Event, System.IDisposable {
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        private ArrayList m_aEventSinkHelpers;
        private UCOMIConnectionPoint m_ConnectionPoint;
        /// <summary>
        /// Finds the connection point by GUID and creates the sink list. It runs whenever
        /// m_ConnectionPoint is null at the time a handler is added.
        /// </summary>
        private void Init() {
            UCOMIConnectionPoint tmp;
            tmp = null;
            Guid ConnectionPoint_guid = new Guid(new byte[] {
                        0x4b,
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
            this.m_ConnectionPointContainer.FindConnectionPoint(ref ConnectionPoint_guid, out tmp);
            this.m_ConnectionPoint = tmp;
            this.m_aEventSinkHelpers = new ArrayList();
        }
        public event ISectionEvent_formatEventHandler format {
            add {
                System.Threading.Monitor.Enter(this);
                try {
                    if ((this.m_ConnectionPoint == null)) {
                        this.Init();
                    }
                    ISectionEvent_SinkHelper _SinkHelper = new ISectionEvent_SinkHelper();
                    int dwCookie = 0;
                    this.m_ConnectionPoint.Advise(_SinkHelper, out dwCookie);
                    _SinkHelper.m_dwCookie = dwCookie;
                    _SinkHelper.m_formatDelegate = value;
                    this.m_aEventSinkHelpers.Add(_SinkHelper);
                }
                finally {
                    System.Threading.Monitor.Exit(this);
                }
            }
            remove {
                System.Threading.Monitor.Enter(this);
                try {
                    // Returns early when no list exists; the finally block still exits the lock on
                    // this path.
                    if ((this.m_aEventSinkHelpers == null)) {
                        return;
                    }
                    int count;
                    count = this.m_aEventSinkHelpers.Count;
                    int i;
                    i = 0;
                    if ((0 < count)) {
                        do {
                            ISectionEvent_SinkHelper _SinkHelper = ((ISectionEvent_SinkHelper)(this.m_aEventSinkHelpers[i]));
                            if (((_SinkHelper.m_formatDelegate != null) 
                                        && Delegate.Equals(_SinkHelper.m_formatDelegate, value))) {
                                this.m_aEventSinkHelpers.RemoveAt(i);
                                this.m_ConnectionPoint.Unadvise(_SinkHelper.m_dwCookie);
                                // count predates RemoveAt. Two sinks give count 2, so one stays
                                // advised; a single sink gives count 1, and the connection is torn
                                // down.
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
        /// Keeps the container for Init; no connection is made until a handler is added.
        /// </summary>
        public ISectionEvent_EventProvider(object ConnectionPointContainer) {
            this.m_ConnectionPointContainer = ((UCOMIConnectionPointContainer)(ConnectionPointContainer));
        }

        #region IDisposable Members

        /// <summary>
        /// Runs Finalize directly and then suppresses the finalizer, so it is not run a second
        /// time.
        /// </summary>
        public void Dispose() {
            this.Finalize();
            System.GC.SuppressFinalize(this);
        }

        #endregion
    }
}
