/*
 * Bridges events from a COM source object to .NET delegates for three event interfaces. Each
 * provider class wraps a COM object that it treats as a connection point container, and it exposes
 * an add_ and remove_ method for each event. Adding a handler first looks up the connection point
 * for the interface's ID if none is held yet. It then advises a new sink helper that carries the
 * delegate and records that helper, with its cookie, in a list. Removing a handler unadvises the
 * first helper whose field for that event equals the delegate, and when the last helper goes, the
 * connection point is released so the next add starts again with Init. Every add and remove call
 * holds a monitor lock on the provider itself while it changes the list and the connection point
 * field.
 */
namespace BrasaTor
{

    internal sealed partial class ISearchEvents_EventProvider : ISearchEvents_Event, System.IDisposable
    {
        /// <summary>
        /// The COM source object, cast once by the constructor; only Init reads it, to look up the
        /// connection point.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;

        /// <summary>
        /// Holds one sink helper per successful add, across all three events of this interface, in
        /// the order they were added. It is null before the first add and again after the last
        /// remove, and the remove methods count a null list as zero.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;

        /// <summary>
        /// The advised connection point. Null here works as the "not set up" flag that makes each
        /// add method call Init, and the remove methods set it back to null after releasing the COM
        /// reference.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// Looks up the connection point for this interface and starts an empty helper list. Its
        /// callers already hold the provider lock and call it only while m_ConnectionPoint is null,
        /// so it never replaces a live list.
        /// </summary>
        private void Init()
        {
            System.Runtime.InteropServices.UCOMIConnectionPoint tempConnectionPoint = null;
            System.Guid tempGuid;
            {
                // These 16 bytes form the interface ID passed to FindConnectionPoint; the
                // Guid(byte[]) constructor needs exactly 16 bytes.
                byte[] guidBytes = new byte[16];
                guidBytes[0] = 94;
                guidBytes[1] = 136;
                guidBytes[2] = 83;
                guidBytes[3] = 212;
                guidBytes[4] = 102;
                guidBytes[5] = 191;
                guidBytes[6] = 157;
                guidBytes[7] = 65;
                guidBytes[8] = 188;
                guidBytes[9] = 21;
                guidBytes[10] = 90;
                guidBytes[11] = 128;
                guidBytes[12] = 152;
                guidBytes[13] = 64;
                guidBytes[14] = 18;
                guidBytes[15] = 163;
                tempGuid = new System.Guid(guidBytes);
            };
            // A failure reported by the container surfaces as an exception here, before either
            // field is assigned, so m_ConnectionPoint stays null and a later add tries Init again.
            m_ConnectionPointContainer.FindConnectionPoint(ref tempGuid,
                        out tempConnectionPoint);
            m_ConnectionPoint = tempConnectionPoint;
            // A fresh list is created on every Init, so no helper from an earlier, released
            // connection point is carried over.
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }

        /// <summary>
        /// Subscribes a handler to OnResultDelete. Each call advises its own helper and gets its
        /// own cookie, so adding the same delegate twice makes two advised helpers that need two
        /// removes.
        /// </summary>
        public void add_OnResultDelete(ISearchEvents_OnResultDeleteEventHandler handler)
        {
            // Locking the provider makes Init, Advise and the list update one step relative to
            // other add and remove calls on the same instance.
            System.Threading.Monitor.Enter(this);
            try
            {
                // Null means no handler is registered yet, or the last one was removed and the
                // connection point released.
                if ((m_ConnectionPoint == null))
                {
                    Init();
                }
                ISearchEvents_SinkHelper tempSinkHelper = new ISearchEvents_SinkHelper();
                int tempDWCookie;
                // The COM source takes the helper and returns a cookie naming this connection; if
                // Advise throws, the helper is never added to the list.
                m_ConnectionPoint.Advise(tempSinkHelper,
                            out tempDWCookie);
                // The remove methods can only undo this connection by passing the cookie to
                // Unadvise, so it is kept on the helper.
                tempSinkHelper.m_dwCookie = tempDWCookie;
                // Only the OnResultDelete field of this helper is set here. The remove methods
                // rely on that null or non-null field to tell apart helpers registered for
                // different events.
                tempSinkHelper.m_OnResultDeleteDelegate = handler;
                m_aEventSinkHelpers.Add(tempSinkHelper);
            }
            finally
            {
                // The finally block runs even when Init or Advise throws, so a failed subscription
                // does not leave the provider locked.
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Unsubscribes one registration of the handler from OnResultDelete; a handler that was
        /// never added here leaves the list and connection untouched.
        /// </summary>
        public void remove_OnResultDelete(ISearchEvents_OnResultDeleteEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                int tempCount;
                // A null list means nothing was added yet or everything was removed; counting it
                // as zero skips the scan instead of reading a null list.
                tempCount = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                int tempIndex = 0;
                // The do-while body runs at least once, so this guard keeps it from indexing an
                // empty or absent list.
                if ((0 < tempCount))
                {
                    do
                    {
                        ISearchEvents_SinkHelper tempSinkHelper;
                        tempSinkHelper = ((ISearchEvents_SinkHelper)
                                    (m_aEventSinkHelpers[tempIndex]));
                        // Helpers added for OnResultUpdate or OnResultAdd have this field null and
                        // are passed over. Delegate Equals compares target and method, so a
                        // separately built delegate for the same method on the same object still
                        // matches.
                        if (((tempSinkHelper.m_OnResultDeleteDelegate != null)
                                    && ((tempSinkHelper.m_OnResultDeleteDelegate.Equals(handler) == true)
                                    && true)))
                        {
                            // The helper leaves the list first, then its COM connection is dropped
                            // using the cookie saved at add time.
                            m_aEventSinkHelpers.RemoveAt(tempIndex);
                            m_ConnectionPoint.Unadvise(tempSinkHelper.m_dwCookie);
                            // tempCount was read before the removal, so 1 means this was the only
                            // helper for any of the three events. Example: one OnResultDelete and
                            // one OnResultAdd handler give a count of 2, so removing either one
                            // keeps the connection point.
                            if ((tempCount == 1))
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            // Only the first matching helper is removed per call; later duplicates
                            // of the same handler stay advised.
                            break;
                        }
                        tempIndex = (tempIndex + 1);
                    }
                    while ((tempIndex < tempCount));
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes a handler to OnResultUpdate through the same lazy Init, Advise and record
        /// sequence as the other add methods, sharing their lock, list and connection point.
        /// </summary>
        public void add_OnResultUpdate(ISearchEvents_OnResultUpdateEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // The connection point is shared by all three events, so an earlier add for a
                // different event may already have set it up.
                if ((m_ConnectionPoint == null))
                {
                    Init();
                }
                ISearchEvents_SinkHelper tempSinkHelper = new ISearchEvents_SinkHelper();
                int tempDWCookie;
                m_ConnectionPoint.Advise(tempSinkHelper,
                            out tempDWCookie);
                tempSinkHelper.m_dwCookie = tempDWCookie;
                // Only the update field is filled, which keeps this helper invisible to the delete
                // and add remove methods.
                tempSinkHelper.m_OnResultUpdateDelegate = handler;
                m_aEventSinkHelpers.Add(tempSinkHelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the first helper registered for this exact OnResultUpdate delegate, unadvising
        /// it by its cookie.
        /// </summary>
        public void remove_OnResultUpdate(ISearchEvents_OnResultUpdateEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                int tempCount;
                tempCount = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                int tempIndex = 0;
                if ((0 < tempCount))
                {
                    do
                    {
                        ISearchEvents_SinkHelper tempSinkHelper;
                        tempSinkHelper = ((ISearchEvents_SinkHelper)
                                    (m_aEventSinkHelpers[tempIndex]));
                        // The null check skips helpers that belong to OnResultDelete or
                        // OnResultAdd, since their update field is not set by this class.
                        if (((tempSinkHelper.m_OnResultUpdateDelegate != null)
                                    && ((tempSinkHelper.m_OnResultUpdateDelegate.Equals(handler) == true)
                                    && true)))
                        {
                            m_aEventSinkHelpers.RemoveAt(tempIndex);
                            m_ConnectionPoint.Unadvise(tempSinkHelper.m_dwCookie);
                            // Release happens only when the shared list held just this helper
                            // before removal; otherwise handlers for other events still need the
                            // connection point.
                            if ((tempCount == 1))
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                        tempIndex = (tempIndex + 1);
                    }
                    while ((tempIndex < tempCount));
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes a handler to OnResultAdd; a duplicate delegate gets a second helper and
        /// cookie rather than being merged.
        /// </summary>
        public void add_OnResultAdd(ISearchEvents_OnResultAddEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((m_ConnectionPoint == null))
                {
                    Init();
                }
                ISearchEvents_SinkHelper tempSinkHelper = new ISearchEvents_SinkHelper();
                int tempDWCookie;
                m_ConnectionPoint.Advise(tempSinkHelper,
                            out tempDWCookie);
                tempSinkHelper.m_dwCookie = tempDWCookie;
                // Only the add field is set, so this helper is matched only by remove_OnResultAdd.
                tempSinkHelper.m_OnResultAddDelegate = handler;
                m_aEventSinkHelpers.Add(tempSinkHelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Unsubscribes one OnResultAdd registration, scanning the shared list from the oldest
        /// helper forward.
        /// </summary>
        public void remove_OnResultAdd(ISearchEvents_OnResultAddEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                int tempCount;
                tempCount = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                int tempIndex = 0;
                if ((0 < tempCount))
                {
                    do
                    {
                        ISearchEvents_SinkHelper tempSinkHelper;
                        tempSinkHelper = ((ISearchEvents_SinkHelper)
                                    (m_aEventSinkHelpers[tempIndex]));
                        // Matching uses delegate equality on the add field only; helpers for the
                        // other two events are skipped.
                        if (((tempSinkHelper.m_OnResultAddDelegate != null)
                                    && ((tempSinkHelper.m_OnResultAddDelegate.Equals(handler) == true)
                                    && true)))
                        {
                            m_aEventSinkHelpers.RemoveAt(tempIndex);
                            m_ConnectionPoint.Unadvise(tempSinkHelper.m_dwCookie);
                            // With a count of 1 before removal, the list is now empty, so the COM
                            // reference is released and both fields return to null for a later
                            // Init.
                            if ((tempCount == 1))
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                        tempIndex = (tempIndex + 1);
                    }
                    while ((tempIndex < tempCount));
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Casts the source object to the connection point container; an object without that
        /// interface makes the cast throw. No connection is made until the first add.
        /// </summary>
        public ISearchEvents_EventProvider(object container)
        {
            this.m_ConnectionPointContainer = ((System.Runtime.InteropServices.UCOMIConnectionPointContainer)(container));
        }

        /// <summary>
        /// Calls this instance's Finalize, then tells the garbage collector not to queue the
        /// instance for finalization, so the finalizer does not run again on its own thread.
        /// </summary>
        public void Dispose()
        {
            this.Finalize();
            System.GC.SuppressFinalize(this);
        }
    }

    internal sealed partial class DSearchEngineEvents_EventProvider : DSearchEngineEvents_Event, System.IDisposable
    {
        /// <summary>
        /// The COM source object as a connection point container; it is assigned in the constructor
        /// and only Init reads it.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;

        /// <summary>
        /// Holds sink helpers for OnSearchEngineProgressChange only, since that is this provider's
        /// one event; it is null before the first add and after the last remove.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;

        /// <summary>
        /// Null until the first add and again after the last remove; each add checks it to decide
        /// whether Init must run.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// Finds the connection point for this event interface and starts an empty list; it runs
        /// under the caller's lock, only when no connection point is held.
        /// </summary>
        private void Init()
        {
            System.Runtime.InteropServices.UCOMIConnectionPoint tempConnectionPoint = null;
            System.Guid tempGuid;
            {
                // The interface ID of this provider's event interface, built from 16 bytes as the
                // Guid(byte[]) constructor requires.
                byte[] guidBytes = new byte[16];
                guidBytes[0] = 96;
                guidBytes[1] = 252;
                guidBytes[2] = 209;
                guidBytes[3] = 225;
                guidBytes[4] = 29;
                guidBytes[5] = 86;
                guidBytes[6] = 18;
                guidBytes[7] = 64;
                guidBytes[8] = 181;
                guidBytes[9] = 208;
                guidBytes[10] = 201;
                guidBytes[11] = 36;
                guidBytes[12] = 11;
                guidBytes[13] = 199;
                guidBytes[14] = 42;
                guidBytes[15] = 154;
                tempGuid = new System.Guid(guidBytes);
            };
            // An exception from this lookup leaves both fields unchanged, so the next add retries
            // the lookup.
            m_ConnectionPointContainer.FindConnectionPoint(ref tempGuid,
                        out tempConnectionPoint);
            m_ConnectionPoint = tempConnectionPoint;
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }

        /// <summary>
        /// Subscribes a progress handler: sets up the connection point if needed, advises a new
        /// helper and stores its cookie and delegate.
        /// </summary>
        public void add_OnSearchEngineProgressChange(DSearchEngineEvents_OnSearchEngineProgressChangeEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((m_ConnectionPoint == null))
                {
                    Init();
                }
                DSearchEngineEvents_SinkHelper tempSinkHelper = new DSearchEngineEvents_SinkHelper();
                int tempDWCookie;
                // If Advise throws, the helper is never recorded, and the finally block still
                // releases the lock.
                m_ConnectionPoint.Advise(tempSinkHelper,
                            out tempDWCookie);
                tempSinkHelper.m_dwCookie = tempDWCookie;
                // Only this delegate field is filled, so remove_OnSearchEngineProgressChange can
                // match the helper by delegate equality.
                tempSinkHelper.m_OnSearchEngineProgressChangeDelegate = handler;
                m_aEventSinkHelpers.Add(tempSinkHelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Unsubscribes the first helper holding an equal progress delegate; other registrations of
        /// the same delegate remain.
        /// </summary>
        public void remove_OnSearchEngineProgressChange(DSearchEngineEvents_OnSearchEngineProgressChangeEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                int tempCount;
                // A null list, as before any add or after the last remove, counts as zero and
                // skips the scan.
                tempCount = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                int tempIndex = 0;
                if ((0 < tempCount))
                {
                    do
                    {
                        DSearchEngineEvents_SinkHelper tempSinkHelper;
                        tempSinkHelper = ((DSearchEngineEvents_SinkHelper)
                                    (m_aEventSinkHelpers[tempIndex]));
                        // Delegate Equals matches an equal target and method, so unsubscribing
                        // with a newly built delegate for the same method works.
                        if (((tempSinkHelper.m_OnSearchEngineProgressChangeDelegate != null)
                                    && ((tempSinkHelper.m_OnSearchEngineProgressChangeDelegate.Equals(handler) == true)
                                    && true)))
                        {
                            m_aEventSinkHelpers.RemoveAt(tempIndex);
                            m_ConnectionPoint.Unadvise(tempSinkHelper.m_dwCookie);
                            // With only one event here, a count of 1 means the last progress
                            // handler is leaving; the connection point is released and Init will
                            // run on the next add.
                            if ((tempCount == 1))
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                        tempIndex = (tempIndex + 1);
                    }
                    while ((tempIndex < tempCount));
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Stores the source object as a connection point container; the cast throws if the object
        /// lacks that interface.
        /// </summary>
        public DSearchEngineEvents_EventProvider(object container)
        {
            this.m_ConnectionPointContainer = ((System.Runtime.InteropServices.UCOMIConnectionPointContainer)(container));
        }

        /// <summary>
        /// Runs Finalize on this instance, then suppresses the runtime's own finalizer call for it.
        /// </summary>
        public void Dispose()
        {
            this.Finalize();
            System.GC.SuppressFinalize(this);
        }
    }

    internal sealed partial class DFolderEvents_EventProvider : DFolderEvents_Event, System.IDisposable
    {
        /// <summary>
        /// The COM source object cast to a connection point container in the constructor; it is
        /// read only in Init.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;

        /// <summary>
        /// One list holds helpers for all six folder and search events, so its count covers every
        /// registration this provider has made.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;

        /// <summary>
        /// Shared by all six events; any add may set it up through Init, and the release on the
        /// last remove affects every event at once.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// Looks up this interface's connection point and starts an empty list; callers hold the
        /// provider lock and call it only while no connection point is held.
        /// </summary>
        private void Init()
        {
            System.Runtime.InteropServices.UCOMIConnectionPoint tempConnectionPoint = null;
            System.Guid tempGuid;
            {
                // Sixteen bytes naming the event interface looked up in the container.
                byte[] guidBytes = new byte[16];
                guidBytes[0] = 97;
                guidBytes[1] = 147;
                guidBytes[2] = 250;
                guidBytes[3] = 132;
                guidBytes[4] = 152;
                guidBytes[5] = 251;
                guidBytes[6] = 52;
                guidBytes[7] = 68;
                guidBytes[8] = 151;
                guidBytes[9] = 100;
                guidBytes[10] = 240;
                guidBytes[11] = 2;
                guidBytes[12] = 36;
                guidBytes[13] = 79;
                guidBytes[14] = 185;
                guidBytes[15] = 236;
                tempGuid = new System.Guid(guidBytes);
            };
            // If the lookup fails, m_ConnectionPoint stays null and the list is not created, so
            // every later add retries Init.
            m_ConnectionPointContainer.FindConnectionPoint(ref tempGuid,
                        out tempConnectionPoint);
            m_ConnectionPoint = tempConnectionPoint;
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }

        /// <summary>
        /// Subscribes a handler to OnSearchDelete through a new advised helper with its own cookie.
        /// </summary>
        public void add_OnSearchDelete(DFolderEvents_OnSearchDeleteEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((m_ConnectionPoint == null))
                {
                    Init();
                }
                DFolderEvents_SinkHelper tempSinkHelper = new DFolderEvents_SinkHelper();
                int tempDWCookie;
                m_ConnectionPoint.Advise(tempSinkHelper,
                            out tempDWCookie);
                tempSinkHelper.m_dwCookie = tempDWCookie;
                // Only the search-delete field is filled; the other five delegate fields stay
                // unset here, which is how the remove methods tell the events apart.
                tempSinkHelper.m_OnSearchDeleteDelegate = handler;
                m_aEventSinkHelpers.Add(tempSinkHelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the first helper whose search-delete delegate equals the given handler.
        /// </summary>
        public void remove_OnSearchDelete(DFolderEvents_OnSearchDeleteEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                int tempCount;
                tempCount = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                int tempIndex = 0;
                if ((0 < tempCount))
                {
                    do
                    {
                        DFolderEvents_SinkHelper tempSinkHelper;
                        tempSinkHelper = ((DFolderEvents_SinkHelper)
                                    (m_aEventSinkHelpers[tempIndex]));
                        // Helpers for the other five events fail this null check and are skipped.
                        if (((tempSinkHelper.m_OnSearchDeleteDelegate != null)
                                    && ((tempSinkHelper.m_OnSearchDeleteDelegate.Equals(handler) == true)
                                    && true)))
                        {
                            m_aEventSinkHelpers.RemoveAt(tempIndex);
                            m_ConnectionPoint.Unadvise(tempSinkHelper.m_dwCookie);
                            // The count includes all six events. Example: one OnSearchDelete and
                            // one OnFolderAdd handler give 2, so this removal keeps the connection
                            // point; only the final helper of any kind releases it.
                            if ((tempCount == 1))
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                        tempIndex = (tempIndex + 1);
                    }
                    while ((tempIndex < tempCount));
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes a handler to OnSearchUpdate; adding the same delegate twice creates two
        /// helpers and needs two removes.
        /// </summary>
        public void add_OnSearchUpdate(DFolderEvents_OnSearchUpdateEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((m_ConnectionPoint == null))
                {
                    Init();
                }
                DFolderEvents_SinkHelper tempSinkHelper = new DFolderEvents_SinkHelper();
                int tempDWCookie;
                m_ConnectionPoint.Advise(tempSinkHelper,
                            out tempDWCookie);
                tempSinkHelper.m_dwCookie = tempDWCookie;
                // Sets only the search-update delegate, so remove_OnSearchUpdate is the only
                // remove method that matches this helper.
                tempSinkHelper.m_OnSearchUpdateDelegate = handler;
                m_aEventSinkHelpers.Add(tempSinkHelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Unsubscribes one OnSearchUpdate registration; with no match the list and connection
        /// point stay as they were.
        /// </summary>
        public void remove_OnSearchUpdate(DFolderEvents_OnSearchUpdateEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                int tempCount;
                tempCount = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                int tempIndex = 0;
                if ((0 < tempCount))
                {
                    do
                    {
                        DFolderEvents_SinkHelper tempSinkHelper;
                        tempSinkHelper = ((DFolderEvents_SinkHelper)
                                    (m_aEventSinkHelpers[tempIndex]));
                        if (((tempSinkHelper.m_OnSearchUpdateDelegate != null)
                                    && ((tempSinkHelper.m_OnSearchUpdateDelegate.Equals(handler) == true)
                                    && true)))
                        {
                            m_aEventSinkHelpers.RemoveAt(tempIndex);
                            m_ConnectionPoint.Unadvise(tempSinkHelper.m_dwCookie);
                            // Release only when this was the sole helper in the shared list before
                            // removal.
                            if ((tempCount == 1))
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                        tempIndex = (tempIndex + 1);
                    }
                    while ((tempIndex < tempCount));
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes a handler to OnSearchAdd under the same lock, list and connection point as
        /// the other five events.
        /// </summary>
        public void add_OnSearchAdd(DFolderEvents_OnSearchAddEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((m_ConnectionPoint == null))
                {
                    Init();
                }
                DFolderEvents_SinkHelper tempSinkHelper = new DFolderEvents_SinkHelper();
                int tempDWCookie;
                m_ConnectionPoint.Advise(tempSinkHelper,
                            out tempDWCookie);
                tempSinkHelper.m_dwCookie = tempDWCookie;
                // Only the search-add field is set on this helper.
                tempSinkHelper.m_OnSearchAddDelegate = handler;
                m_aEventSinkHelpers.Add(tempSinkHelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the first equal OnSearchAdd registration and unadvises it by its stored cookie.
        /// </summary>
        public void remove_OnSearchAdd(DFolderEvents_OnSearchAddEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                int tempCount;
                tempCount = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                int tempIndex = 0;
                if ((0 < tempCount))
                {
                    do
                    {
                        DFolderEvents_SinkHelper tempSinkHelper;
                        tempSinkHelper = ((DFolderEvents_SinkHelper)
                                    (m_aEventSinkHelpers[tempIndex]));
                        if (((tempSinkHelper.m_OnSearchAddDelegate != null)
                                    && ((tempSinkHelper.m_OnSearchAddDelegate.Equals(handler) == true)
                                    && true)))
                        {
                            m_aEventSinkHelpers.RemoveAt(tempIndex);
                            m_ConnectionPoint.Unadvise(tempSinkHelper.m_dwCookie);
                            // The last helper of any event releases the COM reference and resets
                            // both fields, so the next add of any event starts with Init.
                            if ((tempCount == 1))
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                        tempIndex = (tempIndex + 1);
                    }
                    while ((tempIndex < tempCount));
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes a handler to OnFolderDelete; each subscription is its own advised connection.
        /// </summary>
        public void add_OnFolderDelete(DFolderEvents_OnFolderDeleteEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((m_ConnectionPoint == null))
                {
                    Init();
                }
                DFolderEvents_SinkHelper tempSinkHelper = new DFolderEvents_SinkHelper();
                int tempDWCookie;
                m_ConnectionPoint.Advise(tempSinkHelper,
                            out tempDWCookie);
                tempSinkHelper.m_dwCookie = tempDWCookie;
                // Filling only the folder-delete field lets remove_OnFolderDelete find this helper
                // and lets every other remove skip it.
                tempSinkHelper.m_OnFolderDeleteDelegate = handler;
                m_aEventSinkHelpers.Add(tempSinkHelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Unsubscribes one OnFolderDelete registration, oldest first.
        /// </summary>
        public void remove_OnFolderDelete(DFolderEvents_OnFolderDeleteEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                int tempCount;
                tempCount = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                int tempIndex = 0;
                if ((0 < tempCount))
                {
                    do
                    {
                        DFolderEvents_SinkHelper tempSinkHelper;
                        tempSinkHelper = ((DFolderEvents_SinkHelper)
                                    (m_aEventSinkHelpers[tempIndex]));
                        if (((tempSinkHelper.m_OnFolderDeleteDelegate != null)
                                    && ((tempSinkHelper.m_OnFolderDeleteDelegate.Equals(handler) == true)
                                    && true)))
                        {
                            m_aEventSinkHelpers.RemoveAt(tempIndex);
                            m_ConnectionPoint.Unadvise(tempSinkHelper.m_dwCookie);
                            // tempCount holds the size before removal, so 1 means the list is now
                            // empty.
                            if ((tempCount == 1))
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                        tempIndex = (tempIndex + 1);
                    }
                    while ((tempIndex < tempCount));
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes a handler to OnFolderUpdate through lazy Init, Advise and list recording.
        /// </summary>
        public void add_OnFolderUpdate(DFolderEvents_OnFolderUpdateEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((m_ConnectionPoint == null))
                {
                    Init();
                }
                DFolderEvents_SinkHelper tempSinkHelper = new DFolderEvents_SinkHelper();
                int tempDWCookie;
                m_ConnectionPoint.Advise(tempSinkHelper,
                            out tempDWCookie);
                tempSinkHelper.m_dwCookie = tempDWCookie;
                // Only the folder-update field is set here.
                tempSinkHelper.m_OnFolderUpdateDelegate = handler;
                m_aEventSinkHelpers.Add(tempSinkHelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the first helper holding an equal OnFolderUpdate delegate.
        /// </summary>
        public void remove_OnFolderUpdate(DFolderEvents_OnFolderUpdateEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                int tempCount;
                tempCount = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                int tempIndex = 0;
                if ((0 < tempCount))
                {
                    do
                    {
                        DFolderEvents_SinkHelper tempSinkHelper;
                        tempSinkHelper = ((DFolderEvents_SinkHelper)
                                    (m_aEventSinkHelpers[tempIndex]));
                        if (((tempSinkHelper.m_OnFolderUpdateDelegate != null)
                                    && ((tempSinkHelper.m_OnFolderUpdateDelegate.Equals(handler) == true)
                                    && true)))
                        {
                            m_aEventSinkHelpers.RemoveAt(tempIndex);
                            m_ConnectionPoint.Unadvise(tempSinkHelper.m_dwCookie);
                            // Release when this was the only registration left across all six
                            // events.
                            if ((tempCount == 1))
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                        tempIndex = (tempIndex + 1);
                    }
                    while ((tempIndex < tempCount));
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes a handler to OnFolderAdd; the cookie from Advise is stored so the removal can
        /// undo this exact connection.
        /// </summary>
        public void add_OnFolderAdd(DFolderEvents_OnFolderAddEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((m_ConnectionPoint == null))
                {
                    Init();
                }
                DFolderEvents_SinkHelper tempSinkHelper = new DFolderEvents_SinkHelper();
                int tempDWCookie;
                m_ConnectionPoint.Advise(tempSinkHelper,
                            out tempDWCookie);
                tempSinkHelper.m_dwCookie = tempDWCookie;
                // Only the folder-add field is filled, so this helper is matched only when
                // OnFolderAdd handlers are removed.
                tempSinkHelper.m_OnFolderAddDelegate = handler;
                m_aEventSinkHelpers.Add(tempSinkHelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Unsubscribes one OnFolderAdd registration; duplicates need further calls.
        /// </summary>
        public void remove_OnFolderAdd(DFolderEvents_OnFolderAddEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                int tempCount;
                tempCount = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                int tempIndex = 0;
                if ((0 < tempCount))
                {
                    do
                    {
                        DFolderEvents_SinkHelper tempSinkHelper;
                        tempSinkHelper = ((DFolderEvents_SinkHelper)
                                    (m_aEventSinkHelpers[tempIndex]));
                        if (((tempSinkHelper.m_OnFolderAddDelegate != null)
                                    && ((tempSinkHelper.m_OnFolderAddDelegate.Equals(handler) == true)
                                    && true)))
                        {
                            m_aEventSinkHelpers.RemoveAt(tempIndex);
                            m_ConnectionPoint.Unadvise(tempSinkHelper.m_dwCookie);
                            // When the shared list held just this helper, the connection point is
                            // released and both fields become null until the next add.
                            if ((tempCount == 1))
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                        tempIndex = (tempIndex + 1);
                    }
                    while ((tempIndex < tempCount));
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Casts the source object to a connection point container; no connection is made here,
        /// only on the first add.
        /// </summary>
        public DFolderEvents_EventProvider(object container)
        {
            this.m_ConnectionPointContainer = ((System.Runtime.InteropServices.UCOMIConnectionPointContainer)(container));
        }

        /// <summary>
        /// Calls this instance's Finalize and then tells the garbage collector not to finalize it
        /// again.
        /// </summary>
        public void Dispose()
        {
            this.Finalize();
            System.GC.SuppressFinalize(this);
        }
    }
}
