/*
 * Connects the events that a COM object raises through one outgoing event interface to .NET
 * delegates. The provider wraps the object's connection-point container. The first handler added
 * for any event looks up the single connection point for that interface and creates the sink list.
 * Each add builds its own sink with one delegate field set, advises it on that connection point
 * and records its cookie, so every event the COM side raises reaches every sink and sinks whose
 * field for that event is null ignore it. Removing the last sink releases the connection point and
 * resets the shared state, so the next add starts over; all adds and removes lock the provider
 * instance.
 */
namespace Oxygen {
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;
    using System.Runtime.CompilerServices;
    using System.Collections;
    using System.Threading;

    /// <summary>
    /// With ClassInterfaceType.None no class interface is generated, so COM sees this sink only
    /// through the event interface it implements, and that is what Advise hands to the connection
    /// point.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class IMobileEvents_SinkHelper : IMobileEvents {
        /// <summary>
        /// Each add method of the provider sets exactly one of these delegate fields on a fresh
        /// sink and leaves the others null, so a sink reacts only to the event it was created for.
        /// </summary>
        public IMobileEvents_OnFileDownloadEventHandler m_OnFileDownloadDelegate;
        public IMobileEvents_OnFileUploadEventHandler m_OnFileUploadDelegate;
        public IMobileEvents_OnSMSMessageSendEventHandler m_OnSMSMessageSendDelegate;
        public IMobileEvents_OnCloseEventHandler m_OnCloseDelegate;
        public IMobileEvents_OnConnectionErrorEventHandler m_OnConnectionErrorDelegate;
        public IMobileEvents_OnOpenEventHandler m_OnOpenDelegate;
        public IMobileEvents_OnSMSReportReceivedEventHandler m_OnSMSReportReceivedDelegate;
        public IMobileEvents_OnSMSMessageReceivedEventHandler m_OnSMSMessageReceivedDelegate;
        /// <summary>
        /// Cookie returned by Advise for this sink. It is 0 until the provider stores the real
        /// value, and the matching remove method passes it to Unadvise to detach exactly this sink.
        /// </summary>
        public int m_dwCookie;

        /// <summary>
        /// Every callback follows the same shape: forward the arguments unchanged to the matching
        /// delegate, or return without doing anything when that delegate is null, which is the case
        /// for all but one event on any sink.
        /// </summary>
        public void OnFileDownload(string str, int lngProgress, int lngTotal, int msgID) {
            if (this.m_OnFileDownloadDelegate != null) {
                this.m_OnFileDownloadDelegate(str, lngProgress, lngTotal, msgID);
            }
        }

        public void OnFileUpload(string str, int lngProgress, int lngTotal, int msgID) {
            if (this.m_OnFileUploadDelegate != null) {
                this.m_OnFileUploadDelegate(str, lngProgress, lngTotal, msgID);
            }
        }

        public void OnSMSMessageSend(int msgID, int statusCode, int fileIndex) {
            if (this.m_OnSMSMessageSendDelegate != null) {
                this.m_OnSMSMessageSendDelegate(msgID, statusCode, fileIndex);
            }
        }

        /// <summary>
        /// The connection handle arrives as a double and is passed through as is; no conversion
        /// happens here.
        /// </summary>
        public void OnClose(string portName, double connectionHandle) {
            if (this.m_OnCloseDelegate != null) {
                this.m_OnCloseDelegate(portName, connectionHandle);
            }
        }

        public void OnConnectionError(int errorCode, int nativeErrorCode) {
            if (this.m_OnConnectionErrorDelegate != null) {
                this.m_OnConnectionErrorDelegate(errorCode, nativeErrorCode);
            }
        }

        public void OnOpen(string portName, double connectionHandle) {
            if (this.m_OnOpenDelegate != null) {
                this.m_OnOpenDelegate(portName, connectionHandle);
            }
        }

        /// <summary>
        /// The date/time value is a double from the COM side and reaches the handler unconverted,
        /// together with the part counters messageNumber and totalMessages.
        /// </summary>
        public void OnSMSReportReceived(int statusCode, double dateTime, string phoneNumber, int messageNumber, int totalMessages) {
            if (this.m_OnSMSReportReceivedDelegate != null) {
                this.m_OnSMSReportReceivedDelegate(statusCode, dateTime, phoneNumber, messageNumber, totalMessages);
            }
        }

        public void OnSMSMessageReceived(int msgType, double dateTime, string number, string payload, bool bIsFlash) {
            if (this.m_OnSMSMessageReceivedDelegate != null) {
                this.m_OnSMSMessageReceivedDelegate(msgType, dateTime, number, payload, bIsFlash);
            }
        }

        /// <summary>
        /// Only code in this assembly can create sinks. Every field starts cleared, and the
        /// provider fills in the cookie and one delegate right after Advise succeeds.
        /// </summary>
        internal IMobileEvents_SinkHelper() {
            this.m_dwCookie = 0;
            this.m_OnFileDownloadDelegate = null;
            this.m_OnFileUploadDelegate = null;
            this.m_OnSMSMessageSendDelegate = null;
            this.m_OnCloseDelegate = null;
            this.m_OnConnectionErrorDelegate = null;
            this.m_OnOpenDelegate = null;
            this.m_OnSMSReportReceivedDelegate = null;
            this.m_OnSMSMessageReceivedDelegate = null;
        }
    }

    internal sealed partial class IMobileEvents_EventProvider : IMobileEvents_Event, IDisposable {
        /// <summary>
        /// Set once by the constructor and never cleared; Init depends on it whenever the
        /// connection point has to be looked up again.
        /// </summary>
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Null until the first add and null again after the last removal. While connected it holds
        /// one sink per live subscription, in the order they were added.
        /// </summary>
        private ArrayList m_aEventSinkHelpers = null;
        /// <summary>
        /// Null means no connection is open. Every add method tests this to decide whether Init
        /// must run first, and the remove methods set it back to null when the last sink goes.
        /// </summary>
        private UCOMIConnectionPoint m_ConnectionPoint = null;

        /// <summary>
        /// Looks up the connection point for the event interface and starts an empty sink list. It
        /// is only called under the lock while m_ConnectionPoint is null, so a reconnect after full
        /// teardown gets a fresh list.
        /// </summary>
        private void Init() {
            UCOMIConnectionPoint connectionPoint = null;
            // Identifier of the event interface, built from its 16 raw bytes. It has to match the
            // one the COM object publishes for FindConnectionPoint to return a connection point.
            Guid eventsInterfaceId = new System.Guid(new byte[] { (byte)50, (byte)185, (byte)105, (byte)42, (byte)216, (byte)92, (byte)136, (byte)76, (byte)140, (byte)82, (byte)126, (byte)21, (byte)73, (byte)137, (byte)162, (byte)105 });
            this.m_ConnectionPointContainer.FindConnectionPoint(ref eventsInterfaceId, out connectionPoint);
            this.m_ConnectionPoint = connectionPoint;
            this.m_aEventSinkHelpers = new ArrayList();
        }

        /// <summary>
        /// Subscribes one handler for the file download event. It connects lazily on the first
        /// subscription of any kind, then registers a new sink dedicated to this handler.
        /// </summary>
        public void add_OnFileDownload(IMobileEvents_OnFileDownloadEventHandler value) {
            // The lock serializes this method with every other add and remove, so Init runs once
            // and the list and connection point never change under another caller.
            Monitor.Enter(this);
            try {
                if (this.m_ConnectionPoint == null) {
                    this.Init();
                }
                IMobileEvents_SinkHelper sinkHelper = new IMobileEvents_SinkHelper();
                int cookie = 0;
                // Advise runs before the sink is stored, so if it throws, the exception
                // propagates, the lock is still released by finally, and no sink without a cookie
                // ends up in the list.
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                // The delegate is stored after Advise. Nothing is checked for null here, and a
                // sink holding a null delegate can never be matched by the remove method, which
                // skips null fields.
                sinkHelper.m_OnFileDownloadDelegate = value;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            } finally {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Unsubscribes the first sink whose file download delegate equals the given one. If the
        /// handler was added twice, it takes two calls to remove both. When nothing matches, or
        /// nothing was ever added, the call does nothing.
        /// </summary>
        public void remove_OnFileDownload(IMobileEvents_OnFileDownloadEventHandler value) {
            Monitor.Enter(this);
            try {
                // A null list, before any add or after teardown, counts as empty, so the loop is
                // skipped without touching the null connection point.
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count) {
                    do {
                        IMobileEvents_SinkHelper sinkHelper = (IMobileEvents_SinkHelper)this.m_aEventSinkHelpers[index];
                        // Delegate equality compares target and method, so a new delegate made
                        // from the same instance method still matches the one that was stored.
                        if (sinkHelper.m_OnFileDownloadDelegate != null && sinkHelper.m_OnFileDownloadDelegate.Equals(value) == true) {
                            // The sink leaves the list first and is then unadvised with its saved
                            // cookie, which stops the COM object from calling it.
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            // count is the size before RemoveAt. For example, with one
                            // subscription count is 1, the list is now empty, and the connection
                            // point is released and both fields are nulled so the next add calls
                            // Init again. With three subscriptions count is 3 and the connection
                            // stays open.
                            if (count <= 1) {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            // Stopping at the first match removes one subscription per call and
                            // keeps index and count, which are now stale against the shrunk list,
                            // from being used again.
                            break;
                        }
                        index++;
                    } while (index < count);
                }
            } finally {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same lazy connect and one-sink-per-handler registration as add_OnFileDownload, with the
        /// upload delegate set on the sink.
        /// </summary>
        public void add_OnFileUpload(IMobileEvents_OnFileUploadEventHandler value) {
            Monitor.Enter(this);
            try {
                if (this.m_ConnectionPoint == null) {
                    this.Init();
                }
                IMobileEvents_SinkHelper sinkHelper = new IMobileEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_OnFileUploadDelegate = value;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            } finally {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Mirrors remove_OnFileDownload, matching on the upload delegate field and tearing down
        /// the connection when the last sink of any kind is removed.
        /// </summary>
        public void remove_OnFileUpload(IMobileEvents_OnFileUploadEventHandler value) {
            Monitor.Enter(this);
            try {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count) {
                    do {
                        IMobileEvents_SinkHelper sinkHelper = (IMobileEvents_SinkHelper)this.m_aEventSinkHelpers[index];
                        if (sinkHelper.m_OnFileUploadDelegate != null && sinkHelper.m_OnFileUploadDelegate.Equals(value) == true) {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if (count <= 1) {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                        index++;
                    } while (index < count);
                }
            } finally {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Registers a dedicated sink for the SMS send event, connecting first if no connection
        /// point is held.
        /// </summary>
        public void add_OnSMSMessageSend(IMobileEvents_OnSMSMessageSendEventHandler value) {
            Monitor.Enter(this);
            try {
                if (this.m_ConnectionPoint == null) {
                    this.Init();
                }
                IMobileEvents_SinkHelper sinkHelper = new IMobileEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_OnSMSMessageSendDelegate = value;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            } finally {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the first sink whose SMS send delegate equals value; teardown happens only when
        /// that sink was the last one in the shared list.
        /// </summary>
        public void remove_OnSMSMessageSend(IMobileEvents_OnSMSMessageSendEventHandler value) {
            Monitor.Enter(this);
            try {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count) {
                    do {
                        IMobileEvents_SinkHelper sinkHelper = (IMobileEvents_SinkHelper)this.m_aEventSinkHelpers[index];
                        if (sinkHelper.m_OnSMSMessageSendDelegate != null && sinkHelper.m_OnSMSMessageSendDelegate.Equals(value) == true) {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if (count <= 1) {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                        index++;
                    } while (index < count);
                }
            } finally {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Registers a dedicated sink for the close event on the same shared connection point.
        /// </summary>
        public void add_OnClose(IMobileEvents_OnCloseEventHandler value) {
            Monitor.Enter(this);
            try {
                if (this.m_ConnectionPoint == null) {
                    this.Init();
                }
                IMobileEvents_SinkHelper sinkHelper = new IMobileEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_OnCloseDelegate = value;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            } finally {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Matches on the close delegate field only, so a sink added for a different event is never
        /// removed here even if it wraps the same method.
        /// </summary>
        public void remove_OnClose(IMobileEvents_OnCloseEventHandler value) {
            Monitor.Enter(this);
            try {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count) {
                    do {
                        IMobileEvents_SinkHelper sinkHelper = (IMobileEvents_SinkHelper)this.m_aEventSinkHelpers[index];
                        if (sinkHelper.m_OnCloseDelegate != null && sinkHelper.m_OnCloseDelegate.Equals(value) == true) {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if (count <= 1) {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                        index++;
                    } while (index < count);
                }
            } finally {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Registers a dedicated sink for the connection error event, connecting first when needed.
        /// </summary>
        public void add_OnConnectionError(IMobileEvents_OnConnectionErrorEventHandler value) {
            Monitor.Enter(this);
            try {
                if (this.m_ConnectionPoint == null) {
                    this.Init();
                }
                IMobileEvents_SinkHelper sinkHelper = new IMobileEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_OnConnectionErrorDelegate = value;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            } finally {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one connection error subscription and releases the connection if the list held
        /// just that sink.
        /// </summary>
        public void remove_OnConnectionError(IMobileEvents_OnConnectionErrorEventHandler value) {
            Monitor.Enter(this);
            try {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count) {
                    do {
                        IMobileEvents_SinkHelper sinkHelper = (IMobileEvents_SinkHelper)this.m_aEventSinkHelpers[index];
                        if (sinkHelper.m_OnConnectionErrorDelegate != null && sinkHelper.m_OnConnectionErrorDelegate.Equals(value) == true) {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if (count <= 1) {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                        index++;
                    } while (index < count);
                }
            } finally {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Registers a dedicated sink for the open event on the shared connection point.
        /// </summary>
        public void add_OnOpen(IMobileEvents_OnOpenEventHandler value) {
            Monitor.Enter(this);
            try {
                if (this.m_ConnectionPoint == null) {
                    this.Init();
                }
                IMobileEvents_SinkHelper sinkHelper = new IMobileEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_OnOpenDelegate = value;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            } finally {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the first sink with an equal open delegate, then tears down if it was the only
        /// sink.
        /// </summary>
        public void remove_OnOpen(IMobileEvents_OnOpenEventHandler value) {
            Monitor.Enter(this);
            try {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count) {
                    do {
                        IMobileEvents_SinkHelper sinkHelper = (IMobileEvents_SinkHelper)this.m_aEventSinkHelpers[index];
                        if (sinkHelper.m_OnOpenDelegate != null && sinkHelper.m_OnOpenDelegate.Equals(value) == true) {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if (count <= 1) {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                        index++;
                    } while (index < count);
                }
            } finally {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Registers a dedicated sink for the SMS report event, connecting first when needed.
        /// </summary>
        public void add_OnSMSReportReceived(IMobileEvents_OnSMSReportReceivedEventHandler value) {
            Monitor.Enter(this);
            try {
                if (this.m_ConnectionPoint == null) {
                    this.Init();
                }
                IMobileEvents_SinkHelper sinkHelper = new IMobileEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_OnSMSReportReceivedDelegate = value;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            } finally {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one SMS report subscription, following the same count-before-removal rule for
        /// teardown.
        /// </summary>
        public void remove_OnSMSReportReceived(IMobileEvents_OnSMSReportReceivedEventHandler value) {
            Monitor.Enter(this);
            try {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count) {
                    do {
                        IMobileEvents_SinkHelper sinkHelper = (IMobileEvents_SinkHelper)this.m_aEventSinkHelpers[index];
                        if (sinkHelper.m_OnSMSReportReceivedDelegate != null && sinkHelper.m_OnSMSReportReceivedDelegate.Equals(value) == true) {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if (count <= 1) {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                        index++;
                    } while (index < count);
                }
            } finally {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Registers a dedicated sink for the incoming SMS message event on the shared connection
        /// point.
        /// </summary>
        public void add_OnSMSMessageReceived(IMobileEvents_OnSMSMessageReceivedEventHandler value) {
            Monitor.Enter(this);
            try {
                if (this.m_ConnectionPoint == null) {
                    this.Init();
                }
                IMobileEvents_SinkHelper sinkHelper = new IMobileEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_OnSMSMessageReceivedDelegate = value;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            } finally {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the first sink with an equal incoming-message delegate and releases the
        /// connection once the list would be empty.
        /// </summary>
        public void remove_OnSMSMessageReceived(IMobileEvents_OnSMSMessageReceivedEventHandler value) {
            Monitor.Enter(this);
            try {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count) {
                    do {
                        IMobileEvents_SinkHelper sinkHelper = (IMobileEvents_SinkHelper)this.m_aEventSinkHelpers[index];
                        if (sinkHelper.m_OnSMSMessageReceivedDelegate != null && sinkHelper.m_OnSMSMessageReceivedDelegate.Equals(value) == true) {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if (count <= 1) {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                        index++;
                    } while (index < count);
                }
            } finally {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Only stores the container; no COM call is made until the first handler is added. The
        /// cast fails here if the object does not expose a connection-point container.
        /// </summary>
        public IMobileEvents_EventProvider(object container) {
            this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer)container;
        }

        /// <summary>
        /// Runs the finalization logic directly, then tells the garbage collector not to call the
        /// finalizer again for this instance.
        /// </summary>
        public void Dispose() {
            this.Finalize();
            GC.SuppressFinalize(this);
        }
    }
}
