/*
 * Maps .NET event subscription onto a COM connection point for the _DLDVPTaskFSEvents outgoing
 * interface. Each add_ method finds the connection point on first use, through the container given
 * to the constructor. It then advises a new _DLDVPTaskFSEvents_SinkHelper, stores the cookie and
 * the handler on that helper, and keeps the helper in a list. Each remove_ method unadvises and
 * drops the first helper whose delegate for that event equals the handler. The connection point
 * and the helper list are shared state guarded by locking on the instance, and both are cleared
 * when the last helper goes, so the next add_ starts over through Init.
 */
namespace LDVPTASKFSLib
{
    using System;
    using System.Runtime.InteropServices;
    using System.Collections;
    
    internal sealed partial class _DLDVPTaskFSEvents_EventProvider : _DLDVPTaskFSEvents_Event, System.IDisposable
    {
        /// <summary>
        /// Subscribes handler to BeginRecording by creating its own sink object and advising it on
        /// the connection point. Adding the same handler twice therefore produces two sinks, two
        /// cookies and two entries in the list.
        /// </summary>
        public void add_BeginRecording(_DLDVPTaskFSEvents_BeginRecordingEventHandler handler)
        {
            // Locking on the provider serializes this call with every other add_ and remove_
            // method, since all of them read and replace m_ConnectionPoint and
            // m_aEventSinkHelpers.
            lock(this)
            {
                // Null means either first use or that the last handler was removed and the
                // connection point released; Init restores both the connection point and an empty
                // helper list.
                if (m_ConnectionPoint == null)
                {
                    Init();
                }

                _DLDVPTaskFSEvents_SinkHelper sinkHelper = new _DLDVPTaskFSEvents_SinkHelper();
                int cookie;
                // Advise runs before the helper is stored, so if it throws, nothing is added to
                // the list and no cookie is recorded.
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                // The cookie is the only value Unadvise accepts, so it must be kept on the helper
                // for the matching remove.
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_BeginRecordingDelegate = handler;
                m_aEventSinkHelpers.Add(sinkHelper);
            }
        }

        /// <summary>
        /// Removes at most one registration: the first helper, in subscription order, whose
        /// BeginRecording delegate equals handler. A handler that was never added, or a call with
        /// no subscriptions at all, changes nothing.
        /// </summary>
        public void remove_BeginRecording(_DLDVPTaskFSEvents_BeginRecordingEventHandler handler)
        {
            lock(this)
            {
                // A null list, meaning nothing subscribed yet or everything already removed, gives
                // a count of zero so the loop body never runs.
                int eventSinkCount = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                for (int index = 0; index < eventSinkCount; ++index)
                {
                    _DLDVPTaskFSEvents_SinkHelper sinkHelper = (_DLDVPTaskFSEvents_SinkHelper) m_aEventSinkHelpers[index];
                    // Delegate equality compares target and method, so a new delegate built from
                    // the same method on the same object still matches. Helpers created by other
                    // add_ methods have this field null and are skipped.
                    if ((sinkHelper.m_BeginRecordingDelegate != null) && (sinkHelper.m_BeginRecordingDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        // eventSinkCount was read before RemoveAt, so 1 here means the list is now
                        // empty. Example: with two handlers, the first removal sees 2 and keeps
                        // the connection point; the second sees 1 and releases it.
                        if (eventSinkCount == 1 )
                        {
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        // Stopping is required because the list was just shortened while
                        // eventSinkCount still holds the old size; continuing could index past the
                        // end.
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// Same pattern as add_BeginRecording; only m_SaveScanDelegate is set on the new helper, so
        /// the other delegate fields on it stay null.
        /// </summary>
        public void add_SaveScan(_DLDVPTaskFSEvents_SaveScanEventHandler handler)
        {
            lock(this)
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }

                _DLDVPTaskFSEvents_SinkHelper sinkHelper = new _DLDVPTaskFSEvents_SinkHelper();
                int cookie;
                // Each handler gets its own advise, so N subscriptions across all events mean N
                // separate connections on the one connection point.
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_SaveScanDelegate = handler;
                m_aEventSinkHelpers.Add(sinkHelper);
            }
        }

        /// <summary>
        /// Matching looks only at m_SaveScanDelegate, so this cannot remove a helper registered
        /// through a different add_ method even when the delegate object is the same.
        /// </summary>
        public void remove_SaveScan(_DLDVPTaskFSEvents_SaveScanEventHandler handler)
        {
            lock(this)
            {
                int eventSinkCount = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                for (int index = 0; index < eventSinkCount; ++index)
                {
                    _DLDVPTaskFSEvents_SinkHelper sinkHelper = (_DLDVPTaskFSEvents_SinkHelper) m_aEventSinkHelpers[index];
                    if ((sinkHelper.m_SaveScanDelegate != null) && (sinkHelper.m_SaveScanDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        if (eventSinkCount == 1 )
                        {
                            // Releasing the runtime callable wrapper and nulling the field means a
                            // later add_ must go through Init and look the connection point up
                            // again.
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// Subscribes to ScanEnding; lazy initialization and one sink per handler work as in the
        /// other add_ methods.
        /// </summary>
        public void add_ScanEnding(_DLDVPTaskFSEvents_ScanEndingEventHandler handler)
        {
            lock(this)
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }

                _DLDVPTaskFSEvents_SinkHelper sinkHelper = new _DLDVPTaskFSEvents_SinkHelper();
                int cookie;
                // The cookie is written only after Advise returns successfully.
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_ScanEndingDelegate = handler;
                m_aEventSinkHelpers.Add(sinkHelper);
            }
        }

        /// <summary>
        /// Only the first equal ScanEnding delegate is removed; a handler added twice needs two
        /// remove calls.
        /// </summary>
        public void remove_ScanEnding(_DLDVPTaskFSEvents_ScanEndingEventHandler handler)
        {
            lock(this)
            {
                int eventSinkCount = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                for (int index = 0; index < eventSinkCount; ++index)
                {
                    _DLDVPTaskFSEvents_SinkHelper sinkHelper = (_DLDVPTaskFSEvents_SinkHelper) m_aEventSinkHelpers[index];
                    if ((sinkHelper.m_ScanEndingDelegate != null) && (sinkHelper.m_ScanEndingDelegate.Equals(handler)))
                    {
                        // The helper leaves the list before Unadvise runs; if Unadvise throws, the
                        // helper is already gone from the list.
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        if (eventSinkCount == 1 )
                        {
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// Subscribes to ScanStarting with the same lock, lazy Init and advise sequence.
        /// </summary>
        public void add_ScanStarting(_DLDVPTaskFSEvents_ScanStartingEventHandler handler)
        {
            lock(this)
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }

                _DLDVPTaskFSEvents_SinkHelper sinkHelper = new _DLDVPTaskFSEvents_SinkHelper();
                int cookie;
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_ScanStartingDelegate = handler;
                m_aEventSinkHelpers.Add(sinkHelper);
            }
        }

        /// <summary>
        /// Removing ScanStarting leaves helpers for other events in place; the connection point is
        /// released only when this was the last helper of any kind.
        /// </summary>
        public void remove_ScanStarting(_DLDVPTaskFSEvents_ScanStartingEventHandler handler)
        {
            lock(this)
            {
                int eventSinkCount = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                for (int index = 0; index < eventSinkCount; ++index)
                {
                    _DLDVPTaskFSEvents_SinkHelper sinkHelper = (_DLDVPTaskFSEvents_SinkHelper) m_aEventSinkHelpers[index];
                    if ((sinkHelper.m_ScanStartingDelegate != null) && (sinkHelper.m_ScanStartingDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        // The check counts helpers for all events, not just ScanStarting, because
                        // they share one list.
                        if (eventSinkCount == 1 )
                        {
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// Subscribes to TaskStarting; the helper's m_TaskStartingDelegate is the only delegate
        /// field set.
        /// </summary>
        public void add_TaskStarting(_DLDVPTaskFSEvents_TaskStartingEventHandler handler)
        {
            lock(this)
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }

                _DLDVPTaskFSEvents_SinkHelper sinkHelper = new _DLDVPTaskFSEvents_SinkHelper();
                int cookie;
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_TaskStartingDelegate = handler;
                m_aEventSinkHelpers.Add(sinkHelper);
            }
        }

        /// <summary>
        /// Removal for TaskStarting follows the same find, unadvise and release sequence.
        /// </summary>
        public void remove_TaskStarting(_DLDVPTaskFSEvents_TaskStartingEventHandler handler)
        {
            lock(this)
            {
                int eventSinkCount = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                for (int index = 0; index < eventSinkCount; ++index)
                {
                    _DLDVPTaskFSEvents_SinkHelper sinkHelper = (_DLDVPTaskFSEvents_SinkHelper) m_aEventSinkHelpers[index];
                    if ((sinkHelper.m_TaskStartingDelegate != null) && (sinkHelper.m_TaskStartingDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        if (eventSinkCount == 1 )
                        {
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// Subscribes to TaskEnding under the shared lock.
        /// </summary>
        public void add_TaskEnding(_DLDVPTaskFSEvents_TaskEndingEventHandler handler)
        {
            lock(this)
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }

                _DLDVPTaskFSEvents_SinkHelper sinkHelper = new _DLDVPTaskFSEvents_SinkHelper();
                int cookie;
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_TaskEndingDelegate = handler;
                m_aEventSinkHelpers.Add(sinkHelper);
            }
        }

        /// <summary>
        /// Unsubscribing TaskEnding when the list is null simply returns.
        /// </summary>
        public void remove_TaskEnding(_DLDVPTaskFSEvents_TaskEndingEventHandler handler)
        {
            lock(this)
            {
                int eventSinkCount = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                for (int index = 0; index < eventSinkCount; ++index)
                {
                    _DLDVPTaskFSEvents_SinkHelper sinkHelper = (_DLDVPTaskFSEvents_SinkHelper) m_aEventSinkHelpers[index];
                    if ((sinkHelper.m_TaskEndingDelegate != null) && (sinkHelper.m_TaskEndingDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        if (eventSinkCount == 1 )
                        {
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// Subscribes to CreateTask with its own sink and cookie.
        /// </summary>
        public void add_CreateTask(_DLDVPTaskFSEvents_CreateTaskEventHandler handler)
        {
            lock(this)
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }

                _DLDVPTaskFSEvents_SinkHelper sinkHelper = new _DLDVPTaskFSEvents_SinkHelper();
                int cookie;
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_CreateTaskDelegate = handler;
                m_aEventSinkHelpers.Add(sinkHelper);
            }
        }

        /// <summary>
        /// Removes the first helper whose CreateTask delegate equals handler.
        /// </summary>
        public void remove_CreateTask(_DLDVPTaskFSEvents_CreateTaskEventHandler handler)
        {
            lock(this)
            {
                int eventSinkCount = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                for (int index = 0; index < eventSinkCount; ++index)
                {
                    _DLDVPTaskFSEvents_SinkHelper sinkHelper = (_DLDVPTaskFSEvents_SinkHelper) m_aEventSinkHelpers[index];
                    if ((sinkHelper.m_CreateTaskDelegate != null) && (sinkHelper.m_CreateTaskDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        if (eventSinkCount == 1 )
                        {
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// Subscribes to CreateGroup; as with the others, the helper is added to the list only
        /// after a successful Advise.
        /// </summary>
        public void add_CreateGroup(_DLDVPTaskFSEvents_CreateGroupEventHandler handler)
        {
            lock(this)
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }

                _DLDVPTaskFSEvents_SinkHelper sinkHelper = new _DLDVPTaskFSEvents_SinkHelper();
                int cookie;
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_CreateGroupDelegate = handler;
                m_aEventSinkHelpers.Add(sinkHelper);
            }
        }

        /// <summary>
        /// Removes the first CreateGroup registration; when it was the last helper, both shared
        /// fields return to null.
        /// </summary>
        public void remove_CreateGroup(_DLDVPTaskFSEvents_CreateGroupEventHandler handler)
        {
            lock(this)
            {
                int eventSinkCount = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                for (int index = 0; index < eventSinkCount; ++index)
                {
                    _DLDVPTaskFSEvents_SinkHelper sinkHelper = (_DLDVPTaskFSEvents_SinkHelper) m_aEventSinkHelpers[index];
                    if ((sinkHelper.m_CreateGroupDelegate != null) && (sinkHelper.m_CreateGroupDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        if (eventSinkCount == 1 )
                        {
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// Only stores the container; no COM call is made until the first add_. The cast throws
        /// InvalidCastException if container does not implement UCOMIConnectionPointContainer.
        /// </summary>
        public _DLDVPTaskFSEvents_EventProvider(object container)
        {
            this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer) container;
        }

        /// <summary>
        /// Runs Finalize directly and then suppresses finalization, so the garbage collector does
        /// not run it a second time for this object.
        /// </summary>
        public void Dispose()
        {
            this.Finalize();
            System.GC.SuppressFinalize(this);
        }

        #region Definitions

        /// <summary>
        /// Source of the connection point; set once by the constructor and used only by Init.
        /// </summary>
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// One _DLDVPTaskFSEvents_SinkHelper per successful add_, in subscription order; null
        /// whenever m_ConnectionPoint is null.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// Live connection point for all current subscriptions, or null before the first add_ and
        /// after the last remove_.
        /// </summary>
        private UCOMIConnectionPoint m_ConnectionPoint;

        #endregion

        #region Methods

        /// <summary>
        /// Called only from add_ methods, under the lock, when m_ConnectionPoint is null; at that
        /// point m_aEventSinkHelpers is also null, so replacing it loses nothing.
        /// </summary>
        private void Init()
        {
            UCOMIConnectionPoint aPoint = null;
            // This interface ID selects which outgoing interface's connection point is requested
            // from the container.
            Guid aGuid = new Guid("{64B4A5AD-0799-11D1-812A-00A0C95C0756}");
            this.m_ConnectionPointContainer.FindConnectionPoint(ref aGuid, out aPoint);
            m_ConnectionPoint = aPoint;
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        #endregion
    }
}
