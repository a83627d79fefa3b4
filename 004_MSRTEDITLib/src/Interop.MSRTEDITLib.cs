/*
 * Bridges the edit control's COM connection-point events to .NET events. Each handler added to one
 * of the events is wrapped in its own sink helper, advised on the control's connection point, and
 * kept in one shared list together with the helpers of every other event. Init looks up the
 * connection point lazily on the first add. The connection point is released again when the last
 * helper in the list is removed, or when Dispose runs. Every accessor and Dispose lock on the
 * instance, so the list, the connection point and the cookies change together.
 */
namespace MSRTEDITLib
{
    /// <summary>
    /// Holds one IConnectionPointContainer from construction onward and uses a single connection
    /// point for all events. The event fields stay null until a handler is added. Disposing it
    /// unhooks every remaining sink at once.
    /// </summary>
    internal sealed class _IMSREditcontrolEvents_EventProvider : _IMSREditcontrolEvents_Event, System.IDisposable
    {
        /// <summary>
        /// Called only while m_ConnectionPoint is null: on the first add, and after the last
        /// removal or Dispose has cleared both fields. It always starts a fresh, empty helper list,
        /// so the list and the connection point are either both null or both set.
        /// </summary>
        private void Init()
        {
            System.Runtime.InteropServices.UCOMIConnectionPoint tmp;
            // The 16 bytes form the interface identifier of the event interface the container is
            // asked for. The Guid byte-array constructor needs exactly 16 of them.
            System.Guid eventGuid = new System.Guid(new byte[] { 144, 34, 16, 211, 37, 43, 210, 17, 167, 149, 225, 56, 202, 174, 199, 73 });
            // A failing HRESULT surfaces here as an exception. In that case neither field is
            // assigned, the add that called Init fails, and the next add tries the lookup again.
            m_ConnectionPointContainer.FindConnectionPoint(ref eventGuid, out tmp);
            // Assigned only after the lookup succeeded, so a null field keeps meaning "not
            // connected".
            m_ConnectionPoint = tmp;
            // Order in this list is subscription order across all events. The remove accessors
            // scan it from the front.
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        // Underlying IConnectionPointContainer instance
        private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;

        // List of individual connections to this connection point
        private System.Collections.ArrayList m_aEventSinkHelpers;

        // Underlying IConnectionPoint instance
        private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// Every add advises a separate sink on the shared connection point, so the control holds
        /// one connection per subscribed delegate rather than one per event.
        /// </summary>
        public event MSRTEDITLib._IMSREditcontrolEvents_ChangeEventHandler Change
        {
            // Adds the delegate for handling the Change event
            add
            {
                // The instance itself is the lock for all accessors and Dispose. Outside code that
                // locks the same object will contend with subscriptions.
                System.Threading.Monitor.Enter(this);
                try
                {
                    // Reconnects on the first subscription and again after the list was emptied or
                    // Dispose ran.
                    if ((m_ConnectionPoint == null))
                    {
                        Init();
                    }
                    MSRTEDITLib._IMSREditcontrolEvents_SinkHelper sinkHelper;
                    // Adding the same delegate twice creates two helpers and two connections, and
                    // each needs its own remove.
                    sinkHelper = new MSRTEDITLib._IMSREditcontrolEvents_SinkHelper();
                    int cookie;
                    // Registers the helper as a sink and returns the cookie that Unadvise needs
                    // later. If Advise throws, the helper is never stored, and the finally block
                    // still releases the lock.
                    m_ConnectionPoint.Advise(sinkHelper, out cookie);
                    sinkHelper.m_dwCookie = cookie;
                    sinkHelper.m_ChangeDelegate = value;
                    // Stored only after Advise succeeded and the cookie and delegate were set, so
                    // every listed helper has a live cookie.
                    m_aEventSinkHelpers.Add(sinkHelper);
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            // Removes the delegate for handling the Change event
            remove
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    int i = 0;
                    int count;
                    // Count is taken before any removal. Here it is the number of helpers for all
                    // events together, not just Change. With no list, nothing is removed.
                    count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                    // Walks the shared list from the front and stops at the first match. If no
                    // helper matches, nothing changes and no error is raised.
                    for (
                    ; (i < count); 
                    i = (i + 1))
                    {
                        MSRTEDITLib._IMSREditcontrolEvents_SinkHelper sinkHelper;
                        sinkHelper = ((MSRTEDITLib._IMSREditcontrolEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // Helpers created for other events leave this slot null, so they are
                        // skipped. Delegate equality compares target and method, so an equal but
                        // distinct delegate instance also matches.
                        if (((sinkHelper.m_ChangeDelegate != null) 
                                    && ((sinkHelper.m_ChangeDelegate == value) 
                                    == true)))
                        {
                            // Removing shifts later entries down, so the index and count are stale
                            // from here on. Every path after this point breaks out of the loop.
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            // count is the size before removal. Example: with 3 helpers, removing
                            // one leaves 2 and the connection stays. With 1 helper the list is now
                            // empty, and the connection point is released below.
                            if ((count > 1))
                            {
                                break;
                            }
                            // Drops this wrapper's reference to the connection point. Nulling both
                            // fields makes the next add run Init again.
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Same scheme as Change. The delegate is kept in the helper's KeyPress slot, and a removal
        /// only matches that slot.
        /// </summary>
        public event MSRTEDITLib._IMSREditcontrolEvents_KeyPressEventHandler KeyPress
        {
            // Adds the delegate for handling the KeyPress event
            add
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    // Lazy connect, shared with the other events. Whichever event is subscribed
                    // first triggers Init.
                    if ((m_ConnectionPoint == null))
                    {
                        Init();
                    }
                    MSRTEDITLib._IMSREditcontrolEvents_SinkHelper sinkHelper;
                    sinkHelper = new MSRTEDITLib._IMSREditcontrolEvents_SinkHelper();
                    int cookie;
                    // One connection per handler. The cookie is stored on the helper so that
                    // removal and Dispose can undo it.
                    m_ConnectionPoint.Advise(sinkHelper, out cookie);
                    sinkHelper.m_dwCookie = cookie;
                    sinkHelper.m_KeyPressDelegate = value;
                    m_aEventSinkHelpers.Add(sinkHelper);
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            // Removes the delegate for handling the KeyPress event
            remove
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    int i = 0;
                    int count;
                    // Size of the whole shared list, taken before removal. A null list means
                    // nothing is connected.
                    count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                    for (
                    ; (i < count); 
                    i = (i + 1))
                    {
                        MSRTEDITLib._IMSREditcontrolEvents_SinkHelper sinkHelper;
                        sinkHelper = ((MSRTEDITLib._IMSREditcontrolEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // Matches the first helper whose KeyPress slot equals the given delegate.
                        // A KeyPress handler never matches helpers added for other events.
                        if (((sinkHelper.m_KeyPressDelegate != null) 
                                    && ((sinkHelper.m_KeyPressDelegate == value) 
                                    == true)))
                        {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            // Example: one KeyPress and one Click helper give count 2, so removing
                            // KeyPress keeps the connection for Click.
                            if ((count > 1))
                            {
                                break;
                            }
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Same add and remove scheme as Change, using the helper's KeyUp slot.
        /// </summary>
        public event MSRTEDITLib._IMSREditcontrolEvents_KeyUpEventHandler KeyUp
        {
            // Adds the delegate for handling the KeyUp event
            add
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    if ((m_ConnectionPoint == null))
                    {
                        Init();
                    }
                    MSRTEDITLib._IMSREditcontrolEvents_SinkHelper sinkHelper;
                    sinkHelper = new MSRTEDITLib._IMSREditcontrolEvents_SinkHelper();
                    int cookie;
                    // Advise failing leaves the list untouched. The finally block still releases
                    // the instance lock.
                    m_ConnectionPoint.Advise(sinkHelper, out cookie);
                    sinkHelper.m_dwCookie = cookie;
                    sinkHelper.m_KeyUpDelegate = value;
                    m_aEventSinkHelpers.Add(sinkHelper);
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            // Removes the delegate for handling the KeyUp event
            remove
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    int i = 0;
                    int count;
                    // A null list means nothing is connected, and the loop runs zero times.
                    count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                    for (
                    ; (i < count); 
                    i = (i + 1))
                    {
                        MSRTEDITLib._IMSREditcontrolEvents_SinkHelper sinkHelper;
                        sinkHelper = ((MSRTEDITLib._IMSREditcontrolEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // Only the first equal delegate is removed. A handler added twice needs
                        // two removals.
                        if (((sinkHelper.m_KeyUpDelegate != null) 
                                    && ((sinkHelper.m_KeyUpDelegate == value) 
                                    == true)))
                        {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            // Keeps the connection point while other helpers remain. When this was
                            // the only helper, the connection point is released and both fields
                            // are cleared.
                            if ((count > 1))
                            {
                                break;
                            }
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Same scheme as Change, using the helper's KeyDown slot.
        /// </summary>
        public event MSRTEDITLib._IMSREditcontrolEvents_KeyDownEventHandler KeyDown
        {
            // Adds the delegate for handling the KeyDown event
            add
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    if ((m_ConnectionPoint == null))
                    {
                        Init();
                    }
                    MSRTEDITLib._IMSREditcontrolEvents_SinkHelper sinkHelper;
                    sinkHelper = new MSRTEDITLib._IMSREditcontrolEvents_SinkHelper();
                    int cookie;
                    // Each KeyDown subscription is its own advised sink, identified by the cookie
                    // returned here.
                    m_ConnectionPoint.Advise(sinkHelper, out cookie);
                    sinkHelper.m_dwCookie = cookie;
                    sinkHelper.m_KeyDownDelegate = value;
                    m_aEventSinkHelpers.Add(sinkHelper);
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            // Removes the delegate for handling the KeyDown event
            remove
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    int i = 0;
                    int count;
                    // The count covers helpers of all events. It also limits the scan, because the
                    // loop breaks right after any removal.
                    count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                    for (
                    ; (i < count); 
                    i = (i + 1))
                    {
                        MSRTEDITLib._IMSREditcontrolEvents_SinkHelper sinkHelper;
                        sinkHelper = ((MSRTEDITLib._IMSREditcontrolEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        if (((sinkHelper.m_KeyDownDelegate != null) 
                                    && ((sinkHelper.m_KeyDownDelegate == value) 
                                    == true)))
                        {
                            // The entry is removed from the list before Unadvise. If Unadvise
                            // throws, the helper is already gone from the list.
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            // Example: a count of 1 means this KeyDown helper was the last one, so
                            // the connection point is released below.
                            if ((count > 1))
                            {
                                break;
                            }
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Same scheme as Change, using the helper's MouseUp slot.
        /// </summary>
        public event MSRTEDITLib._IMSREditcontrolEvents_MouseUpEventHandler MouseUp
        {
            // Adds the delegate for handling the MouseUp event
            add
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    if ((m_ConnectionPoint == null))
                    {
                        Init();
                    }
                    MSRTEDITLib._IMSREditcontrolEvents_SinkHelper sinkHelper;
                    sinkHelper = new MSRTEDITLib._IMSREditcontrolEvents_SinkHelper();
                    int cookie;
                    // The sink is registered here. The cookie is the only handle for disconnecting
                    // it later.
                    m_ConnectionPoint.Advise(sinkHelper, out cookie);
                    sinkHelper.m_dwCookie = cookie;
                    sinkHelper.m_MouseUpDelegate = value;
                    m_aEventSinkHelpers.Add(sinkHelper);
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            // Removes the delegate for handling the MouseUp event
            remove
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    int i = 0;
                    int count;
                    count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                    for (
                    ; (i < count); 
                    i = (i + 1))
                    {
                        MSRTEDITLib._IMSREditcontrolEvents_SinkHelper sinkHelper;
                        sinkHelper = ((MSRTEDITLib._IMSREditcontrolEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // Helpers belonging to other events keep this slot null, and the null
                        // check skips them.
                        if (((sinkHelper.m_MouseUpDelegate != null) 
                                    && ((sinkHelper.m_MouseUpDelegate == value) 
                                    == true)))
                        {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if ((count > 1))
                            {
                                break;
                            }
                            // Reached only when this helper was the last one in the list. The next
                            // add of any event reconnects through Init.
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Same scheme as Change, using the helper's MouseMove slot.
        /// </summary>
        public event MSRTEDITLib._IMSREditcontrolEvents_MouseMoveEventHandler MouseMove
        {
            // Adds the delegate for handling the MouseMove event
            add
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    if ((m_ConnectionPoint == null))
                    {
                        Init();
                    }
                    MSRTEDITLib._IMSREditcontrolEvents_SinkHelper sinkHelper;
                    sinkHelper = new MSRTEDITLib._IMSREditcontrolEvents_SinkHelper();
                    int cookie;
                    // One advised connection per MouseMove handler, no matter how many handlers
                    // are already attached.
                    m_ConnectionPoint.Advise(sinkHelper, out cookie);
                    sinkHelper.m_dwCookie = cookie;
                    sinkHelper.m_MouseMoveDelegate = value;
                    m_aEventSinkHelpers.Add(sinkHelper);
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            // Removes the delegate for handling the MouseMove event
            remove
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    int i = 0;
                    int count;
                    // Captured once, before the loop. The break after any removal keeps a shrunken
                    // list from being indexed past its end.
                    count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                    for (
                    ; (i < count); 
                    i = (i + 1))
                    {
                        MSRTEDITLib._IMSREditcontrolEvents_SinkHelper sinkHelper;
                        sinkHelper = ((MSRTEDITLib._IMSREditcontrolEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        if (((sinkHelper.m_MouseMoveDelegate != null) 
                                    && ((sinkHelper.m_MouseMoveDelegate == value) 
                                    == true)))
                        {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            // With other helpers still present, the shared connection point stays
                            // open for them.
                            if ((count > 1))
                            {
                                break;
                            }
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Same scheme as Change, using the helper's MouseDown slot.
        /// </summary>
        public event MSRTEDITLib._IMSREditcontrolEvents_MouseDownEventHandler MouseDown
        {
            // Adds the delegate for handling the MouseDown event
            add
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    if ((m_ConnectionPoint == null))
                    {
                        Init();
                    }
                    MSRTEDITLib._IMSREditcontrolEvents_SinkHelper sinkHelper;
                    sinkHelper = new MSRTEDITLib._IMSREditcontrolEvents_SinkHelper();
                    int cookie;
                    // The cookie from this call goes onto the helper, which is then appended to
                    // the shared list.
                    m_ConnectionPoint.Advise(sinkHelper, out cookie);
                    sinkHelper.m_dwCookie = cookie;
                    sinkHelper.m_MouseDownDelegate = value;
                    m_aEventSinkHelpers.Add(sinkHelper);
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            // Removes the delegate for handling the MouseDown event
            remove
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    int i = 0;
                    int count;
                    count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                    for (
                    ; (i < count); 
                    i = (i + 1))
                    {
                        MSRTEDITLib._IMSREditcontrolEvents_SinkHelper sinkHelper;
                        sinkHelper = ((MSRTEDITLib._IMSREditcontrolEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // The first helper whose MouseDown slot equals the delegate is the one
                        // that gets unadvised.
                        if (((sinkHelper.m_MouseDownDelegate != null) 
                                    && ((sinkHelper.m_MouseDownDelegate == value) 
                                    == true)))
                        {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            // Example: count 4 becomes 3 after removal, so the loop breaks and the
                            // connection is kept.
                            if ((count > 1))
                            {
                                break;
                            }
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Same scheme as Change, using the helper's DblClick slot.
        /// </summary>
        public event MSRTEDITLib._IMSREditcontrolEvents_DblClickEventHandler DblClick
        {
            // Adds the delegate for handling the DblClick event
            add
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    if ((m_ConnectionPoint == null))
                    {
                        Init();
                    }
                    MSRTEDITLib._IMSREditcontrolEvents_SinkHelper sinkHelper;
                    sinkHelper = new MSRTEDITLib._IMSREditcontrolEvents_SinkHelper();
                    int cookie;
                    // A new sink and a new cookie for each added DblClick handler.
                    m_ConnectionPoint.Advise(sinkHelper, out cookie);
                    sinkHelper.m_dwCookie = cookie;
                    sinkHelper.m_DblClickDelegate = value;
                    m_aEventSinkHelpers.Add(sinkHelper);
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            // Removes the delegate for handling the DblClick event
            remove
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    int i = 0;
                    int count;
                    // Zero when nothing is connected, so removing a handler that was never added
                    // does nothing.
                    count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                    for (
                    ; (i < count); 
                    i = (i + 1))
                    {
                        MSRTEDITLib._IMSREditcontrolEvents_SinkHelper sinkHelper;
                        sinkHelper = ((MSRTEDITLib._IMSREditcontrolEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        if (((sinkHelper.m_DblClickDelegate != null) 
                                    && ((sinkHelper.m_DblClickDelegate == value) 
                                    == true)))
                        {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            // Only a list that held a single helper leads to the release and reset
                            // below.
                            if ((count > 1))
                            {
                                break;
                            }
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Same scheme as Change, using the helper's Click slot.
        /// </summary>
        public event MSRTEDITLib._IMSREditcontrolEvents_ClickEventHandler Click
        {
            // Adds the delegate for handling the Click event
            add
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    if ((m_ConnectionPoint == null))
                    {
                        Init();
                    }
                    MSRTEDITLib._IMSREditcontrolEvents_SinkHelper sinkHelper;
                    sinkHelper = new MSRTEDITLib._IMSREditcontrolEvents_SinkHelper();
                    int cookie;
                    // Registers this Click sink. A failure here throws before the helper is
                    // stored.
                    m_ConnectionPoint.Advise(sinkHelper, out cookie);
                    sinkHelper.m_dwCookie = cookie;
                    sinkHelper.m_ClickDelegate = value;
                    m_aEventSinkHelpers.Add(sinkHelper);
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            // Removes the delegate for handling the Click event
            remove
            {
                System.Threading.Monitor.Enter(this);
                try
                {
                    int i = 0;
                    int count;
                    count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                    for (
                    ; (i < count); 
                    i = (i + 1))
                    {
                        MSRTEDITLib._IMSREditcontrolEvents_SinkHelper sinkHelper;
                        sinkHelper = ((MSRTEDITLib._IMSREditcontrolEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // A match needs a non-null Click slot equal to the delegate being removed.
                        if (((sinkHelper.m_ClickDelegate != null) 
                                    && ((sinkHelper.m_ClickDelegate == value) 
                                    == true)))
                        {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            // Other subscriptions still use the connection, so only this helper's
                            // cookie is unadvised.
                            if ((count > 1))
                            {
                                break;
                            }
                            // Last helper gone: the connection point is released, and both fields
                            // return to the state Init expects.
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
        }

        // Creation and destruction
        public _IMSREditcontrolEvents_EventProvider(object container)
        {
            // The cast throws InvalidCastException if the object lacks the container interface. No
            // connection point is looked up until the first handler is added.
            m_ConnectionPointContainer = ((System.Runtime.InteropServices.UCOMIConnectionPointContainer)(container));
        }

        /// <summary>
        /// Unadvises every remaining helper, whatever its event, then releases the connection
        /// point. A second call, or a call before any add, finds the field null and does nothing.
        /// </summary>
        public void Dispose()
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((m_ConnectionPoint != null))
                {
                    // Safe to read without a null check, because the list is set whenever the
                    // connection point is.
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1))
                    {
                        MSRTEDITLib._IMSREditcontrolEvents_SinkHelper sinkHelper;
                        sinkHelper = ((MSRTEDITLib._IMSREditcontrolEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // An exception from Unadvise leaves the loop early, skips the release
                        // below, and leaves both fields set. The finally block still frees the
                        // lock.
                        m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                    }
                    // The fields are cleared after release, so a later add reconnects through
                    // Init.
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                    m_ConnectionPoint = null;
                    m_aEventSinkHelpers = null;
                }
            }
            finally
            {
                // The lock is released on every path, including when an Unadvise or release call
                // throws.
                System.Threading.Monitor.Exit(this);
            }
        }
    }
}
