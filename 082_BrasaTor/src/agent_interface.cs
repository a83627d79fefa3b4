/*
 * Bridges COM connection-point events to .NET delegates for two event sources, each with its own
 * provider class built from an object that must implement UCOMIConnectionPointContainer. The first
 * add call for any event looks up one connection point by the events interface GUID. Every add
 * then creates its own sink helper, advises it and keeps it, with the returned cookie, in a list
 * shared by all of that provider's events. A remove call finds the first helper holding an equal
 * delegate for its event and unadvises it by cookie; if it was the only helper left, the
 * connection point is released and the next add starts over. Each add and remove locks the
 * provider instance, so the lazy setup and the shared list never change on two threads at once.
 */
namespace BrasaTor {
    internal sealed partial class DSearchEvents_EventProvider : DSearchEvents_Event, System.IDisposable {
        /// <summary>
        /// Source object handed to the constructor; only Init uses it, to look up the connection
        /// point.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Holds one sink helper per add call across all three events. It is null until the first
        /// add and again after the last helper is removed, and the remove methods treat null as
        /// empty.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// Null means not connected; each add checks it to decide whether Init must run first.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;
        /// <summary>
        /// Looks up the connection point and starts an empty helper list. Callers run it only under
        /// the instance lock and only while m_ConnectionPoint is null, so a list that still holds
        /// helpers is never replaced.
        /// </summary>
        private void Init() {
            System.Runtime.InteropServices.UCOMIConnectionPoint connectionPoint = null;
            // GUID naming the events interface to look up, given as its 16 raw bytes.
            System.Guid eventsGuid = new System.Guid(new byte[] { 251, 84, 201, 80, 58, 177, 36, 75, 150, 204, 141, 137, 144, 25, 23, 8 });
            m_ConnectionPointContainer.FindConnectionPoint(ref eventsGuid, out connectionPoint);
            m_ConnectionPoint = connectionPoint;
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        /// <summary>
        /// Gives each handler its own COM subscription. Adding the same delegate twice makes two
        /// helpers with two cookies, and the handler then needs two remove calls to stop.
        /// </summary>
        public void add_OnResultDelete(DSearchEvents_OnResultDeleteEventHandler value) {
            // Holding the lock across the null check and Init means two concurrent adds cannot
            // both set up a connection point.
            System.Threading.Monitor.Enter(this);
            try {
                if (m_ConnectionPoint == null) {
                    Init();
                }
                DSearchEvents_SinkHelper sinkHelper = new DSearchEvents_SinkHelper();
                int cookie = new int();
                // Advise returns the cookie that names this subscription; storing it on the helper
                // is what lets remove call Unadvise later.
                m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_OnResultDeleteDelegate = value;
                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Removes at most one helper: the first, in add order, whose delete delegate equals value.
        /// A value never added, or a call when nothing is subscribed, changes nothing.
        /// </summary>
        public void remove_OnResultDelete(DSearchEvents_OnResultDeleteEventHandler value) {
            System.Threading.Monitor.Enter(this);
            try {
                // A null list means there is no connection, so count 0 skips the loop entirely.
                int count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count) {
                    do {
                        DSearchEvents_SinkHelper sinkHelper = (DSearchEvents_SinkHelper)m_aEventSinkHelpers[index];
                        // Helpers made by the other add methods leave this field null, so they are
                        // skipped here even if they hold the same delegate object. Delegate Equals
                        // compares target and method, not reference.
                        if (sinkHelper.m_OnResultDeleteDelegate != null && sinkHelper.m_OnResultDeleteDelegate.Equals(value) != false) {
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            // count was read before RemoveAt, so it is the number of helpers
                            // before this removal. Example: with 3 helpers, matching the second
                            // removes it, unadvises its cookie, leaves 2 and keeps the connection;
                            // with 1 helper, the list becomes empty and control falls through to
                            // teardown.
                            if (count > 1) {
                                break;
                            }
                            // Releasing the connection point and nulling both fields returns the
                            // provider to its unconnected state, so a later add runs Init again.
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                        index++;
                    } while (index < count);
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Same steps as add_OnResultDelete, but the new helper carries only the update delegate.
        /// </summary>
        public void add_OnResultUpdate(DSearchEvents_OnResultUpdateEventHandler value) {
            System.Threading.Monitor.Enter(this);
            try {
                if (m_ConnectionPoint == null) {
                    Init();
                }
                DSearchEvents_SinkHelper sinkHelper = new DSearchEvents_SinkHelper();
                int cookie = new int();
                m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_OnResultUpdateDelegate = value;
                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Mirrors remove_OnResultDelete for the update delegate. The count test covers helpers of
        /// all three events, so the connection stays open while any handler of any event remains.
        /// </summary>
        public void remove_OnResultUpdate(DSearchEvents_OnResultUpdateEventHandler value) {
            System.Threading.Monitor.Enter(this);
            try {
                int count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count) {
                    do {
                        DSearchEvents_SinkHelper sinkHelper = (DSearchEvents_SinkHelper)m_aEventSinkHelpers[index];
                        if (sinkHelper.m_OnResultUpdateDelegate != null && sinkHelper.m_OnResultUpdateDelegate.Equals(value) != false) {
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if (count > 1) {
                                break;
                            }
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                        index++;
                    } while (index < count);
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Same steps as the other adds, with only the add delegate set on the helper.
        /// </summary>
        public void add_OnResultAdd(DSearchEvents_OnResultAddEventHandler value) {
            System.Threading.Monitor.Enter(this);
            try {
                if (m_ConnectionPoint == null) {
                    Init();
                }
                DSearchEvents_SinkHelper sinkHelper = new DSearchEvents_SinkHelper();
                int cookie = new int();
                m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_OnResultAddDelegate = value;
                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Mirrors the other removes; only helpers whose add delegate equals value can match.
        /// </summary>
        public void remove_OnResultAdd(DSearchEvents_OnResultAddEventHandler value) {
            System.Threading.Monitor.Enter(this);
            try {
                int count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count) {
                    do {
                        DSearchEvents_SinkHelper sinkHelper = (DSearchEvents_SinkHelper)m_aEventSinkHelpers[index];
                        if (sinkHelper.m_OnResultAddDelegate != null && sinkHelper.m_OnResultAddDelegate.Equals(value) != false) {
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if (count > 1) {
                                break;
                            }
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                        index++;
                    } while (index < count);
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// The cast throws InvalidCastException when container does not implement
        /// UCOMIConnectionPointContainer. No connection is made here, only on the first add.
        /// </summary>
        public DSearchEvents_EventProvider(object container) {
            m_ConnectionPointContainer = (System.Runtime.InteropServices.UCOMIConnectionPointContainer)container;
        }
        /// <summary>
        /// Calls Finalize directly, then tells the GC to skip this object's finalizer so that
        /// cleanup does not run a second time during collection.
        /// </summary>
        public void Dispose() {
            Finalize();
            System.GC.SuppressFinalize(this);
        }
    }
}
namespace BrasaTor {
    internal sealed partial class ISearchEngineEvents_EventProvider : ISearchEngineEvents_Event, System.IDisposable {
        /// <summary>
        /// Same role as in DSearchEvents_EventProvider: the source object that Init queries for the
        /// connection point.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// One helper per add across all four events of this provider; null before the first add
        /// and after the last remove.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;
        /// <summary>
        /// Runs only under the instance lock while m_ConnectionPoint is null; a different events
        /// GUID is used from the one in DSearchEvents_EventProvider.
        /// </summary>
        private void Init() {
            System.Runtime.InteropServices.UCOMIConnectionPoint connectionPoint = null;
            // GUID naming this provider's events interface, given as its 16 raw bytes.
            System.Guid eventsGuid = new System.Guid(new byte[] { 39, 5, 38, 63, 114, 121, 192, 77, 166, 167, 56, 238, 116, 145, 200, 16 });
            m_ConnectionPointContainer.FindConnectionPoint(ref eventsGuid, out connectionPoint);
            m_ConnectionPoint = connectionPoint;
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        /// <summary>
        /// Creates a separate helper and subscription per call and stores the cookie so the
        /// matching remove can unadvise exactly this subscription.
        /// </summary>
        public void add_OnSearchEngineProgressChange(ISearchEngineEvents_OnSearchEngineProgressChangeEventHandler value) {
            System.Threading.Monitor.Enter(this);
            try {
                if (m_ConnectionPoint == null) {
                    Init();
                }
                ISearchEngineEvents_SinkHelper sinkHelper = new ISearchEngineEvents_SinkHelper();
                int cookie = new int();
                m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_OnSearchEngineProgressChangeDelegate = value;
                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Removes the first helper whose progress delegate equals value, unadvising its cookie;
        /// unmatched values leave everything as it was.
        /// </summary>
        public void remove_OnSearchEngineProgressChange(ISearchEngineEvents_OnSearchEngineProgressChangeEventHandler value) {
            System.Threading.Monitor.Enter(this);
            try {
                int count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count) {
                    do {
                        ISearchEngineEvents_SinkHelper sinkHelper = (ISearchEngineEvents_SinkHelper)m_aEventSinkHelpers[index];
                        if (sinkHelper.m_OnSearchEngineProgressChangeDelegate != null && sinkHelper.m_OnSearchEngineProgressChangeDelegate.Equals(value) != false) {
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            // count includes helpers for all four events. Example: with one
                            // progress handler and one close handler, removing the progress
                            // handler sees count 2 and keeps the connection; removing the close
                            // handler afterwards sees count 1 and tears it down.
                            if (count > 1) {
                                break;
                            }
                            // Drops the connection point and the list together so that add's null
                            // check triggers a fresh Init.
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                        index++;
                    } while (index < count);
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// The application events use handler types ending in _2, but they share this provider's
        /// single connection point and helper list with the progress event.
        /// </summary>
        public void add_OnApplicationClose(IApplicationEvents_OnApplicationCloseEventHandler_2 value) {
            System.Threading.Monitor.Enter(this);
            try {
                if (m_ConnectionPoint == null) {
                    Init();
                }
                ISearchEngineEvents_SinkHelper sinkHelper = new ISearchEngineEvents_SinkHelper();
                int cookie = new int();
                m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_OnApplicationCloseDelegate = value;
                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Only helpers created by add_OnApplicationClose have this field set, so only those can
        /// match here.
        /// </summary>
        public void remove_OnApplicationClose(IApplicationEvents_OnApplicationCloseEventHandler_2 value) {
            System.Threading.Monitor.Enter(this);
            try {
                int count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count) {
                    do {
                        ISearchEngineEvents_SinkHelper sinkHelper = (ISearchEngineEvents_SinkHelper)m_aEventSinkHelpers[index];
                        if (sinkHelper.m_OnApplicationCloseDelegate != null && sinkHelper.m_OnApplicationCloseDelegate.Equals(value) != false) {
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if (count > 1) {
                                break;
                            }
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                        index++;
                    } while (index < count);
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Same steps as the other adds, with only the status delegate set on the new helper.
        /// </summary>
        public void add_OnApplicationStatusChange(IApplicationEvents_OnApplicationStatusChangeEventHandler_2 value) {
            System.Threading.Monitor.Enter(this);
            try {
                if (m_ConnectionPoint == null) {
                    Init();
                }
                ISearchEngineEvents_SinkHelper sinkHelper = new ISearchEngineEvents_SinkHelper();
                int cookie = new int();
                m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_OnApplicationStatusChangeDelegate = value;
                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Mirrors the other removes for the status delegate; teardown happens only if this was the
        /// provider's last helper of any event.
        /// </summary>
        public void remove_OnApplicationStatusChange(IApplicationEvents_OnApplicationStatusChangeEventHandler_2 value) {
            System.Threading.Monitor.Enter(this);
            try {
                int count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count) {
                    do {
                        ISearchEngineEvents_SinkHelper sinkHelper = (ISearchEngineEvents_SinkHelper)m_aEventSinkHelpers[index];
                        if (sinkHelper.m_OnApplicationStatusChangeDelegate != null && sinkHelper.m_OnApplicationStatusChangeDelegate.Equals(value) != false) {
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if (count > 1) {
                                break;
                            }
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                        index++;
                    } while (index < count);
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Same steps as the other adds, with only the application progress delegate set.
        /// </summary>
        public void add_OnApplicationProgressChange(IApplicationEvents_OnApplicationProgressChangeEventHandler_2 value) {
            System.Threading.Monitor.Enter(this);
            try {
                if (m_ConnectionPoint == null) {
                    Init();
                }
                ISearchEngineEvents_SinkHelper sinkHelper = new ISearchEngineEvents_SinkHelper();
                int cookie = new int();
                m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_OnApplicationProgressChangeDelegate = value;
                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Mirrors the other removes for the application progress delegate, with the same teardown
        /// rule when one helper was left.
        /// </summary>
        public void remove_OnApplicationProgressChange(IApplicationEvents_OnApplicationProgressChangeEventHandler_2 value) {
            System.Threading.Monitor.Enter(this);
            try {
                int count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count) {
                    do {
                        ISearchEngineEvents_SinkHelper sinkHelper = (ISearchEngineEvents_SinkHelper)m_aEventSinkHelpers[index];
                        if (sinkHelper.m_OnApplicationProgressChangeDelegate != null && sinkHelper.m_OnApplicationProgressChangeDelegate.Equals(value) != false) {
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if (count > 1) {
                                break;
                            }
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                        index++;
                    } while (index < count);
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// The cast throws InvalidCastException when container does not implement
        /// UCOMIConnectionPointContainer; connecting waits for the first add.
        /// </summary>
        public ISearchEngineEvents_EventProvider(object container) {
            m_ConnectionPointContainer = (System.Runtime.InteropServices.UCOMIConnectionPointContainer)container;
        }
        /// <summary>
        /// Runs Finalize directly, then suppresses the finalizer so the GC does not repeat that
        /// cleanup.
        /// </summary>
        public void Dispose() {
            Finalize();
            System.GC.SuppressFinalize(this);
        }
    }
}
