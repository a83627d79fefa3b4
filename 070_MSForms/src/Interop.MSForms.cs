/*
 * Connects COM connection-point events from a scrollbar control and a toggle button control to
 * .NET delegates. The scrollbar event provider finds the connection point on its container lazily,
 * on the first add. For each handler added it creates a separate sink helper, advises it to get a
 * cookie, stores the handler in one delegate field and keeps the helper in a shared list. Removing
 * a handler unadvises the first helper holding an equal delegate for that event; when the last
 * helper goes, the connection point is released and the list dropped, so the next add starts again
 * through Init. The toggle-button sink helper receives the COM calls and passes each one to its
 * delegate field when that field is set.
 */
namespace MSForms
{
    internal sealed partial class ScrollbarEvents_EventProvider :
        ScrollbarEvents_Event, System.IDisposable
    {
        /// <summary>
        /// Called from an add method while the instance lock is held, and only when
        /// m_ConnectionPoint is null. That happens on the first subscription and again after the
        /// last handler has been removed. Init finds the connection point and starts a fresh helper
        /// list.
        /// </summary>
        private void Init()
        {
            System.Runtime.InteropServices.UCOMIConnectionPoint pCP;
            System.Guid iIDEventsGuid;
            // The 16 bytes form the interface ID of the event interface looked up below. The
            // Guid(byte[]) constructor accepts exactly 16 bytes.
            iIDEventsGuid = new System.Guid(new byte[] { 194, 14, 2, 123, 108, 175, 206, 17, 159, 70, 0, 170, 0, 87, 74, 79 });
            // The container passed to the constructor is asked for the connection point of that
            // interface. If this call throws, m_ConnectionPoint is still null, so the next add
            // tries Init again.
            m_ConnectionPointContainer.FindConnectionPoint(ref iIDEventsGuid, out pCP);
            m_ConnectionPoint = pCP;
            // Replaces any earlier list. After the last remove the list is null, and this gives
            // the next round of subscriptions an empty one.
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }


        /// <summary>
        /// Every call advises a new helper, even for a handler already added. Adding the same
        /// handler twice gives two helpers and two cookies, and the handler then runs twice for
        /// each AfterUpdate the control raises.
        /// </summary>
        public void add_AfterUpdate(ScrollbarEvents_AfterUpdateEventHandler handler)
        {
            // Locking on the instance serializes every add and remove on this provider, because
            // they all share m_ConnectionPoint and m_aEventSinkHelpers. The finally block releases
            // the lock even when Init or Advise throws.
            System.Threading.Monitor.Enter(this);

            try
            {
                // Lazy setup: the container is queried only when the first handler arrives, or
                // when the first one arrives after everything was unsubscribed.
                if (m_ConnectionPoint == null)
                    Init();

                ScrollbarEvents_SinkHelper EventSink_Obj;

                // Each handler gets its own helper. Only the delegate field assigned below is set
                // here, so this helper forwards only AfterUpdate.
                EventSink_Obj = new ScrollbarEvents_SinkHelper();
                int cookie;
                // Advise registers the helper as a sink on the COM source and returns a cookie
                // that identifies this registration. If Advise throws, the helper never reaches
                // the list, so no remove can find it.
                m_ConnectionPoint.Advise(EventSink_Obj, out cookie);
                // The cookie is kept on the helper because Unadvise needs exactly this value to
                // detach the same sink later.
                EventSink_Obj.m_dwCookie = cookie;
                EventSink_Obj.m_AfterUpdateDelegate = handler;
                // The list keeps the helper reachable from managed code and is the only place
                // remove methods search.
                m_aEventSinkHelpers.Add(EventSink_Obj);

            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Runs a linear search over the shared list for a helper whose AfterUpdate delegate equals
        /// the handler, then detaches that one registration.
        /// </summary>
        public void remove_AfterUpdate(ScrollbarEvents_AfterUpdateEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);

            try
            {
                // The list is null if nothing was ever added or if the last handler was already
                // removed. Then iCount is 0, the loop is skipped, and removing an unknown handler
                // does nothing.
                int iCount = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                int i;
                ScrollbarEvents_SinkHelper EventSink_Obj;

                for (i = 0; i < iCount; i++)
                {
                    EventSink_Obj = (ScrollbarEvents_SinkHelper)m_aEventSinkHelpers[i];
                    // Delegate equality compares the target object and method, so a new delegate
                    // built from the same instance method matches the one added earlier. Helpers
                    // made for other events have a null AfterUpdate field and are skipped.
                    if ((EventSink_Obj.m_AfterUpdateDelegate != null) && (EventSink_Obj.m_AfterUpdateDelegate.Equals(handler) == true))
                    {
                        // The entry is removed before the break, so the index shift caused by
                        // RemoveAt never affects the loop.
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(EventSink_Obj.m_dwCookie);
                        // iCount was read before RemoveAt, so a value of 1 means the list is now
                        // empty. For example, with two helpers the first removal sees 2 and keeps
                        // the connection point, and the second sees 1 and releases it.
                        if (1 == iCount)
                        {
                            // Releases the runtime wrapper for the connection point. The field is
                            // then cleared, so the next add runs Init again.
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        // Only the first matching helper is removed. A handler added twice needs
                        // two remove calls.
                        break;
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Same steps as add_AfterUpdate, with the handler stored in the BeforeUpdate field.
        /// Helpers for different events share one connection point and one list.
        /// </summary>
        public void add_BeforeUpdate(ScrollbarEvents_BeforeUpdateEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);

            try
            {
                if (m_ConnectionPoint == null)
                    Init();

                ScrollbarEvents_SinkHelper EventSink_Obj;

                EventSink_Obj = new ScrollbarEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(EventSink_Obj, out cookie);
                EventSink_Obj.m_dwCookie = cookie;
                EventSink_Obj.m_BeforeUpdateDelegate = handler;
                m_aEventSinkHelpers.Add(EventSink_Obj);

            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Detaches one BeforeUpdate helper. The search skips helpers for other events because
        /// their BeforeUpdate field is null.
        /// </summary>
        public void remove_BeforeUpdate(ScrollbarEvents_BeforeUpdateEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);

            try
            {
                int iCount = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                int i;
                ScrollbarEvents_SinkHelper EventSink_Obj;

                for (i = 0; i < iCount; i++)
                {
                    EventSink_Obj = (ScrollbarEvents_SinkHelper)m_aEventSinkHelpers[i];
                    if ((EventSink_Obj.m_BeforeUpdateDelegate != null) && (EventSink_Obj.m_BeforeUpdateDelegate.Equals(handler) == true))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(EventSink_Obj.m_dwCookie);
                        // The release test counts helpers of every event, not just BeforeUpdate.
                        // With one AfterUpdate and one BeforeUpdate handler, removing BeforeUpdate
                        // sees 2 and keeps the connection point; removing AfterUpdate next sees 1
                        // and releases it.
                        if (1 == iCount)
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Adds an Exit handler with the same lazy Init, one new helper per call, and the cookie
        /// from Advise stored on that helper.
        /// </summary>
        public void add_Exit(ScrollbarEvents_ExitEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);

            try
            {
                if (m_ConnectionPoint == null)
                    Init();

                ScrollbarEvents_SinkHelper EventSink_Obj;

                EventSink_Obj = new ScrollbarEvents_SinkHelper();
                int cookie;
                // Every helper on this connection point receives every event the source fires.
                // Each helper passes on only the event whose delegate field is set.
                m_ConnectionPoint.Advise(EventSink_Obj, out cookie);
                EventSink_Obj.m_dwCookie = cookie;
                EventSink_Obj.m_ExitDelegate = handler;
                m_aEventSinkHelpers.Add(EventSink_Obj);

            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the first Exit helper whose delegate equals the handler. If no helper matches,
        /// the list and the connection point stay as they were.
        /// </summary>
        public void remove_Exit(ScrollbarEvents_ExitEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);

            try
            {
                int iCount = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                int i;
                ScrollbarEvents_SinkHelper EventSink_Obj;

                for (i = 0; i < iCount; i++)
                {
                    EventSink_Obj = (ScrollbarEvents_SinkHelper)m_aEventSinkHelpers[i];
                    if ((EventSink_Obj.m_ExitDelegate != null) && (EventSink_Obj.m_ExitDelegate.Equals(handler) == true))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        // Unadvise runs after RemoveAt. If it throws, the helper is already off
                        // the list, and the finally block still releases the lock.
                        m_ConnectionPoint.Unadvise(EventSink_Obj.m_dwCookie);
                        if (1 == iCount)
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Adds an Enter handler through the same per-handler helper and cookie pattern as the
        /// other add methods.
        /// </summary>
        public void add_Enter(ScrollbarEvents_EnterEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);

            try
            {
                if (m_ConnectionPoint == null)
                    Init();

                ScrollbarEvents_SinkHelper EventSink_Obj;

                EventSink_Obj = new ScrollbarEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(EventSink_Obj, out cookie);
                EventSink_Obj.m_dwCookie = cookie;
                EventSink_Obj.m_EnterDelegate = handler;
                m_aEventSinkHelpers.Add(EventSink_Obj);

            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one Enter registration. Its cookie is passed to Unadvise so only that sink is
        /// detached and other handlers keep receiving events.
        /// </summary>
        public void remove_Enter(ScrollbarEvents_EnterEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);

            try
            {
                int iCount = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                int i;
                ScrollbarEvents_SinkHelper EventSink_Obj;

                for (i = 0; i < iCount; i++)
                {
                    EventSink_Obj = (ScrollbarEvents_SinkHelper)m_aEventSinkHelpers[i];
                    if ((EventSink_Obj.m_EnterDelegate != null) && (EventSink_Obj.m_EnterDelegate.Equals(handler) == true))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        // The cookie here is the one Advise returned when this helper was added,
                        // so other sinks on the same connection point stay attached.
                        m_ConnectionPoint.Unadvise(EventSink_Obj.m_dwCookie);
                        if (1 == iCount)
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Adds a Scroll handler. If this is the first handler of any event, Init runs first and
        /// finds the connection point.
        /// </summary>
        public void add_Scroll(ScrollbarEvents_ScrollEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);

            try
            {
                if (m_ConnectionPoint == null)
                    Init();

                ScrollbarEvents_SinkHelper EventSink_Obj;

                EventSink_Obj = new ScrollbarEvents_SinkHelper();
                int cookie;
                // A fresh cookie comes from each Advise call, so two Scroll handlers hold two
                // different cookies and are detached independently.
                m_ConnectionPoint.Advise(EventSink_Obj, out cookie);
                EventSink_Obj.m_dwCookie = cookie;
                EventSink_Obj.m_ScrollDelegate = handler;
                m_aEventSinkHelpers.Add(EventSink_Obj);

            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one Scroll registration. When it was the only helper left, the connection point
        /// is released and the list set to null.
        /// </summary>
        public void remove_Scroll(ScrollbarEvents_ScrollEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);

            try
            {
                int iCount = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                int i;
                ScrollbarEvents_SinkHelper EventSink_Obj;

                for (i = 0; i < iCount; i++)
                {
                    EventSink_Obj = (ScrollbarEvents_SinkHelper)m_aEventSinkHelpers[i];
                    if ((EventSink_Obj.m_ScrollDelegate != null) && (EventSink_Obj.m_ScrollDelegate.Equals(handler) == true))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(EventSink_Obj.m_dwCookie);
                        // The comparison is with the count before removal, so a list holding only
                        // this Scroll helper falls back to the uninitialized state.
                        if (1 == iCount)
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Adds a KeyUp handler. The instance lock is held through Init, Advise and the list
        /// update, so another thread cannot see a helper with no cookie.
        /// </summary>
        public void add_KeyUp(ScrollbarEvents_KeyUpEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);

            try
            {
                if (m_ConnectionPoint == null)
                    Init();

                ScrollbarEvents_SinkHelper EventSink_Obj;

                EventSink_Obj = new ScrollbarEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(EventSink_Obj, out cookie);
                EventSink_Obj.m_dwCookie = cookie;
                EventSink_Obj.m_KeyUpDelegate = handler;
                m_aEventSinkHelpers.Add(EventSink_Obj);

            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the first KeyUp helper holding an equal delegate. Other KeyUp handlers added
        /// earlier or later stay registered.
        /// </summary>
        public void remove_KeyUp(ScrollbarEvents_KeyUpEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);

            try
            {
                int iCount = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                int i;
                ScrollbarEvents_SinkHelper EventSink_Obj;

                for (i = 0; i < iCount; i++)
                {
                    EventSink_Obj = (ScrollbarEvents_SinkHelper)m_aEventSinkHelpers[i];
                    // A null handler never matches, because the left test requires a non-null
                    // stored delegate and Equals on it returns false for null.
                    if ((EventSink_Obj.m_KeyUpDelegate != null) && (EventSink_Obj.m_KeyUpDelegate.Equals(handler) == true))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(EventSink_Obj.m_dwCookie);
                        if (1 == iCount)
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Adds a KeyPress handler following the same pattern, with the handler stored in the
        /// helper's KeyPress field.
        /// </summary>
        public void add_KeyPress(ScrollbarEvents_KeyPressEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);

            try
            {
                if (m_ConnectionPoint == null)
                    Init();

                ScrollbarEvents_SinkHelper EventSink_Obj;

                EventSink_Obj = new ScrollbarEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(EventSink_Obj, out cookie);
                EventSink_Obj.m_dwCookie = cookie;
                EventSink_Obj.m_KeyPressDelegate = handler;
                m_aEventSinkHelpers.Add(EventSink_Obj);

            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one KeyPress registration. The loop bound is the count read at entry, but the
        /// break right after RemoveAt keeps it from indexing past the shortened list.
        /// </summary>
        public void remove_KeyPress(ScrollbarEvents_KeyPressEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);

            try
            {
                int iCount = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                int i;
                ScrollbarEvents_SinkHelper EventSink_Obj;

                for (i = 0; i < iCount; i++)
                {
                    EventSink_Obj = (ScrollbarEvents_SinkHelper)m_aEventSinkHelpers[i];
                    if ((EventSink_Obj.m_KeyPressDelegate != null) && (EventSink_Obj.m_KeyPressDelegate.Equals(handler) == true))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(EventSink_Obj.m_dwCookie);
                        if (1 == iCount)
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Adds a KeyDown handler. Like every add, it creates its own helper rather than reusing
        /// one already advised.
        /// </summary>
        public void add_KeyDown(ScrollbarEvents_KeyDownEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);

            try
            {
                if (m_ConnectionPoint == null)
                    Init();

                ScrollbarEvents_SinkHelper EventSink_Obj;

                EventSink_Obj = new ScrollbarEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(EventSink_Obj, out cookie);
                EventSink_Obj.m_dwCookie = cookie;
                EventSink_Obj.m_KeyDownDelegate = handler;
                m_aEventSinkHelpers.Add(EventSink_Obj);

            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one KeyDown registration, leaving handlers for the other events attached.
        /// </summary>
        public void remove_KeyDown(ScrollbarEvents_KeyDownEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);

            try
            {
                int iCount = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                int i;
                ScrollbarEvents_SinkHelper EventSink_Obj;

                for (i = 0; i < iCount; i++)
                {
                    EventSink_Obj = (ScrollbarEvents_SinkHelper)m_aEventSinkHelpers[i];
                    if ((EventSink_Obj.m_KeyDownDelegate != null) && (EventSink_Obj.m_KeyDownDelegate.Equals(handler) == true))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(EventSink_Obj.m_dwCookie);
                        if (1 == iCount)
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Adds an Error handler following the shared pattern. The connection point and list are
        /// shared with every other event's handlers.
        /// </summary>
        public void add_Error(ScrollbarEvents_ErrorEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);

            try
            {
                if (m_ConnectionPoint == null)
                    Init();

                ScrollbarEvents_SinkHelper EventSink_Obj;

                EventSink_Obj = new ScrollbarEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(EventSink_Obj, out cookie);
                EventSink_Obj.m_dwCookie = cookie;
                EventSink_Obj.m_ErrorDelegate = handler;
                m_aEventSinkHelpers.Add(EventSink_Obj);

            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one Error registration. After the last helper of any event is removed, later
        /// removes find a null list and return without doing anything.
        /// </summary>
        public void remove_Error(ScrollbarEvents_ErrorEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);

            try
            {
                int iCount = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                int i;
                ScrollbarEvents_SinkHelper EventSink_Obj;

                for (i = 0; i < iCount; i++)
                {
                    EventSink_Obj = (ScrollbarEvents_SinkHelper)m_aEventSinkHelpers[i];
                    if ((EventSink_Obj.m_ErrorDelegate != null) && (EventSink_Obj.m_ErrorDelegate.Equals(handler) == true))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(EventSink_Obj.m_dwCookie);
                        if (1 == iCount)
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Adds a Change handler following the same lazy-Init and Advise sequence as the other add
        /// methods.
        /// </summary>
        public void add_Change(ScrollbarEvents_ChangeEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);

            try
            {
                if (m_ConnectionPoint == null)
                    Init();

                ScrollbarEvents_SinkHelper EventSink_Obj;

                EventSink_Obj = new ScrollbarEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(EventSink_Obj, out cookie);
                EventSink_Obj.m_dwCookie = cookie;
                EventSink_Obj.m_ChangeDelegate = handler;
                m_aEventSinkHelpers.Add(EventSink_Obj);

            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the first Change helper whose delegate equals the handler, then unadvises its
        /// cookie.
        /// </summary>
        public void remove_Change(ScrollbarEvents_ChangeEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);

            try
            {
                int iCount = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                int i;
                ScrollbarEvents_SinkHelper EventSink_Obj;

                for (i = 0; i < iCount; i++)
                {
                    EventSink_Obj = (ScrollbarEvents_SinkHelper)m_aEventSinkHelpers[i];
                    if ((EventSink_Obj.m_ChangeDelegate != null) && (EventSink_Obj.m_ChangeDelegate.Equals(handler) == true))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(EventSink_Obj.m_dwCookie);
                        if (1 == iCount)
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Adds a BeforeDropOrPaste handler following the same sequence.
        /// </summary>
        public void add_BeforeDropOrPaste(ScrollbarEvents_BeforeDropOrPasteEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);

            try
            {
                if (m_ConnectionPoint == null)
                    Init();

                ScrollbarEvents_SinkHelper EventSink_Obj;

                EventSink_Obj = new ScrollbarEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(EventSink_Obj, out cookie);
                EventSink_Obj.m_dwCookie = cookie;
                EventSink_Obj.m_BeforeDropOrPasteDelegate = handler;
                m_aEventSinkHelpers.Add(EventSink_Obj);

            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one BeforeDropOrPaste registration. When the list held only this helper, the
        /// connection point is released.
        /// </summary>
        public void remove_BeforeDropOrPaste(ScrollbarEvents_BeforeDropOrPasteEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);

            try
            {
                int iCount = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                int i;
                ScrollbarEvents_SinkHelper EventSink_Obj;

                for (i = 0; i < iCount; i++)
                {
                    EventSink_Obj = (ScrollbarEvents_SinkHelper)m_aEventSinkHelpers[i];
                    if ((EventSink_Obj.m_BeforeDropOrPasteDelegate != null) && (EventSink_Obj.m_BeforeDropOrPasteDelegate.Equals(handler) == true))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(EventSink_Obj.m_dwCookie);
                        if (1 == iCount)
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Adds a BeforeDragOver handler. Like the others, the cookie is stored before the helper
        /// enters the list.
        /// </summary>
        public void add_BeforeDragOver(ScrollbarEvents_BeforeDragOverEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);

            try
            {
                if (m_ConnectionPoint == null)
                    Init();

                ScrollbarEvents_SinkHelper EventSink_Obj;

                EventSink_Obj = new ScrollbarEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(EventSink_Obj, out cookie);
                EventSink_Obj.m_dwCookie = cookie;
                EventSink_Obj.m_BeforeDragOverDelegate = handler;
                m_aEventSinkHelpers.Add(EventSink_Obj);

            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one BeforeDragOver registration, following the same search, unadvise and release
        /// steps as the other remove methods.
        /// </summary>
        public void remove_BeforeDragOver(ScrollbarEvents_BeforeDragOverEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);

            try
            {
                int iCount = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                int i;
                ScrollbarEvents_SinkHelper EventSink_Obj;

                for (i = 0; i < iCount; i++)
                {
                    EventSink_Obj = (ScrollbarEvents_SinkHelper)m_aEventSinkHelpers[i];
                    if ((EventSink_Obj.m_BeforeDragOverDelegate != null) && (EventSink_Obj.m_BeforeDragOverDelegate.Equals(handler) == true))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(EventSink_Obj.m_dwCookie);
                        if (1 == iCount)
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Set once by the constructor and used only by Init to look up the connection point again
        /// whenever it has been released.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Holds one helper per active subscription, in the order they were added. It is null
        /// before the first add and after the last remove.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// Null until the first add and after the last remove. Add methods test it to decide
        /// whether Init must run.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;


        /// <summary>
        /// The argument is cast to the connection-point container interface, and the cast throws if
        /// the object does not implement it. No COM call is made here; the connection point is
        /// looked up on the first add.
        /// </summary>
        public ScrollbarEvents_EventProvider(object ConnectionPointContainer_Renamed)
        {
            m_ConnectionPointContainer = (System.Runtime.InteropServices.UCOMIConnectionPointContainer)ConnectionPointContainer_Renamed;
        }

        /// <summary>
        /// Calls Finalize directly, then tells the garbage collector to skip its own finalization
        /// call, so that cleanup does not run a second time.
        /// </summary>
        public void Dispose()
        {
            Finalize();
            System.GC.SuppressFinalize(this);
        }
    } //End of Event Provider class ScrollbarEvents_EventProvider
}//End of root namespace MSForms
namespace MSForms
{

    /// <summary>
    /// Helper class which is used to sink events of interface MSForms.MdcToggleButtonEvents.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class MdcToggleButtonEvents_SinkHelper : MdcToggleButtonEvents
    {
        /// <summary>
        /// The delegate fields are public so that code outside the class can assign them after
        /// advising. Each forwarding method below calls its delegate only when it is not null.
        /// </summary>
        public MdcToggleButtonEvents_AfterUpdateEventHandler m_AfterUpdateDelegate;
        public MdcToggleButtonEvents_BeforeUpdateEventHandler m_BeforeUpdateDelegate;
        public MdcToggleButtonEvents_ExitEventHandler m_ExitDelegate;
        public MdcToggleButtonEvents_EnterEventHandler m_EnterDelegate;
        public MdcToggleButtonEvents_MouseUpEventHandler m_MouseUpDelegate;
        public MdcToggleButtonEvents_MouseMoveEventHandler m_MouseMoveDelegate;
        public MdcToggleButtonEvents_MouseDownEventHandler m_MouseDownDelegate;
        public MdcToggleButtonEvents_KeyUpEventHandler m_KeyUpDelegate;
        public MdcToggleButtonEvents_KeyPressEventHandler m_KeyPressDelegate;
        public MdcToggleButtonEvents_KeyDownEventHandler m_KeyDownDelegate;
        public MdcToggleButtonEvents_ErrorEventHandler m_ErrorDelegate;
        public MdcToggleButtonEvents_DblClickEventHandler m_DblClickDelegate;
        public MdcToggleButtonEvents_ClickEventHandler m_ClickDelegate;
        public MdcToggleButtonEvents_ChangeEventHandler m_ChangeDelegate;
        public MdcToggleButtonEvents_BeforeDropOrPasteEventHandler m_BeforeDropOrPasteDelegate;
        public MdcToggleButtonEvents_BeforeDragOverEventHandler m_BeforeDragOverDelegate;
        /// <summary>
        /// Holds the cookie returned by Advise for this sink. Unadvise needs it to detach this
        /// sink. It stays 0 until it is assigned.
        /// </summary>
        public int m_dwCookie;

        /// <summary>
        /// Called through the COM event interface. If no AfterUpdate delegate is set, the call
        /// returns without doing anything.
        /// </summary>
        public void AfterUpdate()
        {
            if (m_AfterUpdateDelegate != null)
                m_AfterUpdateDelegate();
            return;
        }

        /// <summary>
        /// Passes the Cancel object to the BeforeUpdate delegate unchanged, so the handler works on
        /// the same object the source supplied.
        /// </summary>
        public void BeforeUpdate(MSForms.ReturnBoolean Cancel)
        {
            if (m_BeforeUpdateDelegate != null)
                m_BeforeUpdateDelegate(Cancel);
            return;
        }

        /// <summary>
        /// Forwards Exit with its Cancel argument to the delegate when one is set.
        /// </summary>
        public void Exit(MSForms.ReturnBoolean Cancel)
        {
            if (m_ExitDelegate != null)
                m_ExitDelegate(Cancel);
            return;
        }

        /// <summary>
        /// Forwards Enter, which has no arguments, to its delegate when one is set.
        /// </summary>
        public void Enter()
        {
            if (m_EnterDelegate != null)
                m_EnterDelegate();
            return;
        }

        /// <summary>
        /// Passes the button, shift, X and Y values through unchanged, in the order received.
        /// </summary>
        public void MouseUp(short Button, short Shift, float X, float Y)
        {
            if (m_MouseUpDelegate != null)
                m_MouseUpDelegate(Button, Shift, X, Y);
            return;
        }

        /// <summary>
        /// Forwards MouseMove with the same four arguments as MouseUp.
        /// </summary>
        public void MouseMove(short Button, short Shift, float X, float Y)
        {
            if (m_MouseMoveDelegate != null)
                m_MouseMoveDelegate(Button, Shift, X, Y);
            return;
        }

        /// <summary>
        /// Forwards MouseDown with the same four arguments as MouseUp.
        /// </summary>
        public void MouseDown(short Button, short Shift, float X, float Y)
        {
            if (m_MouseDownDelegate != null)
                m_MouseDownDelegate(Button, Shift, X, Y);
            return;
        }

        /// <summary>
        /// Passes the KeyCode object and the Shift value to the KeyUp delegate.
        /// </summary>
        public void KeyUp(MSForms.ReturnInteger KeyCode, short Shift)
        {
            if (m_KeyUpDelegate != null)
                m_KeyUpDelegate(KeyCode, Shift);
            return;
        }

        /// <summary>
        /// Passes the KeyAscii object to the KeyPress delegate when one is set.
        /// </summary>
        public void KeyPress(MSForms.ReturnInteger KeyAscii)
        {
            if (m_KeyPressDelegate != null)
                m_KeyPressDelegate(KeyAscii);
            return;
        }

        /// <summary>
        /// Passes the KeyCode object and the Shift value to the KeyDown delegate.
        /// </summary>
        public void KeyDown(MSForms.ReturnInteger KeyCode, short Shift)
        {
            if (m_KeyDownDelegate != null)
                m_KeyDownDelegate(KeyCode, Shift);
            return;
        }

        /// <summary>
        /// Passes all seven error arguments to the Error delegate in the order received, including
        /// the Description and CancelDisplay objects.
        /// </summary>
        public void Error(short Number, MSForms.ReturnString Description, int Scode, string Source, string HelpFile, int HelpContext, MSForms.ReturnBoolean CancelDisplay)
        {
            if (m_ErrorDelegate != null)
                m_ErrorDelegate(Number, Description, Scode, Source, HelpFile, HelpContext, CancelDisplay);
            return;
        }

        /// <summary>
        /// Passes the Cancel object to the DblClick delegate when one is set.
        /// </summary>
        public void DblClick(MSForms.ReturnBoolean Cancel)
        {
            if (m_DblClickDelegate != null)
                m_DblClickDelegate(Cancel);
            return;
        }

        /// <summary>
        /// Forwards Click, which has no arguments, to its delegate when one is set.
        /// </summary>
        public void Click()
        {
            if (m_ClickDelegate != null)
                m_ClickDelegate();
            return;
        }

        /// <summary>
        /// Forwards Change, which has no arguments, to its delegate when one is set.
        /// </summary>
        public void Change()
        {
            if (m_ChangeDelegate != null)
                m_ChangeDelegate();
            return;
        }

        /// <summary>
        /// Passes the seven drop-or-paste arguments to the delegate in the same order as the
        /// interface method declares them.
        /// </summary>
        public void BeforeDropOrPaste(MSForms.ReturnBoolean Cancel, MSForms.fmAction Action, MSForms.DataObject Data, float X, float Y, MSForms.ReturnEffect Effect, short Shift)
        {
            if (m_BeforeDropOrPasteDelegate != null)
                m_BeforeDropOrPasteDelegate(Cancel, Action, Data, X, Y, Effect, Shift);
            return;
        }

        /// <summary>
        /// Passes the seven drag-over arguments to the delegate. Note that Data comes before X and
        /// Y here, and State follows them.
        /// </summary>
        public void BeforeDragOver(MSForms.ReturnBoolean Cancel, MSForms.DataObject Data, float X, float Y, MSForms.fmDragState State, MSForms.ReturnEffect Effect, short Shift)
        {
            if (m_BeforeDragOverDelegate != null)
                m_BeforeDragOverDelegate(Cancel, Data, X, Y, State, Effect, Shift);
            return;
        }

        /// <summary>
        /// Internal, so only code in this assembly can create a sink. The cookie starts at 0 and
        /// every delegate at null, so a new sink ignores every event until a field is assigned.
        /// </summary>
        internal MdcToggleButtonEvents_SinkHelper()
        {
            m_dwCookie = 0;
            m_AfterUpdateDelegate = null;
            m_BeforeUpdateDelegate = null;
            m_ExitDelegate = null;
            m_EnterDelegate = null;
            m_MouseUpDelegate = null;
            m_MouseMoveDelegate = null;
            m_MouseDownDelegate = null;
            m_KeyUpDelegate = null;
            m_KeyPressDelegate = null;
            m_KeyDownDelegate = null;
            m_ErrorDelegate = null;
            m_DblClickDelegate = null;
            m_ClickDelegate = null;
            m_ChangeDelegate = null;
            m_BeforeDropOrPasteDelegate = null;
            m_BeforeDragOverDelegate = null;
        }
    }//End of MdcToggleButtonEvents_SinkHelper class MdcToggleButtonEvents_SinkHelper
}//End of root namespace MSForms
