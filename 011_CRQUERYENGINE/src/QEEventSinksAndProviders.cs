/*
 * Routes COM connection-point events from the query engine's table, connection and rowset objects
 * to .NET delegates. Each sink helper implements one COM event interface and hands each callback
 * to the delegate in its matching field, doing nothing when that field is null. Each event
 * provider wraps the connection-point container given to its constructor. Its first add_ call
 * looks up the connection point by interface Guid, and every add_ call creates a fresh sink helper
 * holding one delegate, advises it and keeps the returned cookie. remove_ calls unadvise the first
 * sink whose delegate matches, Dispose unadvises all remaining sinks, and every add_, remove_ and
 * Dispose call locks on the provider instance.
 */
namespace CRQUERYENGINE
{
    using System;
    using System.Collections;
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// ClassInterfaceType.None stops a class interface from being generated, so COM sees this
    /// object only through _IQETableEvents. The provider below sets exactly one of the four
    /// delegate fields on each instance, so a connection point with several subscribers holds one
    /// helper per handler, and each helper ignores the other three events.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class _IQETableEvents_SinkHelper : _IQETableEvents
    {
        
        /// <summary>
        /// The delegate fields are public so the provider can fill one in after construction and
        /// Advise. A null field means this sink drops that event.
        /// </summary>
        public _IQETableEvents_IndexChangedEventHandler m_IndexChangedDelegate;
        
        public _IQETableEvents_ParameterChangedEventHandler m_ParameterChangedDelegate;
        
        public _IQETableEvents_FieldChangedEventHandler m_FieldChangedDelegate;
        
        public _IQETableEvents_TableChangedEventHandler m_TableChangedDelegate;
        
        /// <summary>
        /// Holds the cookie that Advise returned, which the provider passes back to Unadvise when
        /// this sink is removed or disposed. It stays 0 until Advise succeeds.
        /// </summary>
        public int m_dwCookie;
        
        /// <summary>
        /// Called by the COM connection point when an index changes. Both arguments go through
        /// unchanged, and nothing happens if this sink was registered for a different event.
        /// </summary>
        public void IndexChanged(QEIndex a, QEChangeTypeEnum b)
        {
            if ((m_IndexChangedDelegate != null))
            {
                m_IndexChangedDelegate(a, b);
            }
        }
        
        /// <summary>
        /// Same forwarding as IndexChanged, but for parameter changes. It is silent unless the sink
        /// was created by add_ParameterChanged.
        /// </summary>
        public void ParameterChanged(QEParameter a, QEChangeTypeEnum b)
        {
            if ((m_ParameterChangedDelegate != null))
            {
                m_ParameterChangedDelegate(a, b);
            }
        }
        
        /// <summary>
        /// Forwards field changes. The field argument arrives as the IQEField interface rather than
        /// a concrete class, unlike the other three callbacks.
        /// </summary>
        public void FieldChanged(IQEField a, QEChangeTypeEnum b)
        {
            if ((m_FieldChangedDelegate != null))
            {
                m_FieldChangedDelegate(a, b);
            }
        }
        
        /// <summary>
        /// Forwards table changes to the delegate set by add_TableChanged, and otherwise does
        /// nothing.
        /// </summary>
        public void TableChanged(QETable a, QEChangeTypeEnum b)
        {
            if ((m_TableChangedDelegate != null))
            {
                m_TableChangedDelegate(a, b);
            }
        }
        
        /// <summary>
        /// The constructor is internal, so only this assembly creates helpers. It sets the cookie
        /// and all four delegates explicitly to their default values.
        /// </summary>
        internal _IQETableEvents_SinkHelper()
        {
            m_dwCookie = 0;
            this.m_IndexChangedDelegate = null;
            this.m_ParameterChangedDelegate = null;
            this.m_FieldChangedDelegate = null;
            this.m_TableChangedDelegate = null;
        }
    }
    
    internal sealed partial class _IQETableEvents_EventProvider : _IQETableEvents_Event, System.IDisposable
    {
        
        /// <summary>
        /// Cast from the constructor argument and kept for the provider's lifetime. It is read only
        /// by Init, so it can rebuild the connection point after the last remove or after Dispose.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
        
        /// <summary>
        /// Lists the sinks that are currently advised, in the order they were added. It is null
        /// before the first add, after the last matching remove, and after Dispose. Init recreates
        /// it.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        
        /// <summary>
        /// A null value also acts as the "not initialised" flag that every add_ method checks
        /// before calling Init.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;
        
        /// <summary>
        /// Looks up the connection point for the table event interface and starts an empty sink
        /// list. It runs only inside an add_ method's lock, when m_ConnectionPoint is null. If
        /// FindConnectionPoint fails, the exception leaves both fields unchanged and propagates out
        /// of add_, so the next add_ tries again.
        /// </summary>
        private void Init()
        {
            System.Runtime.InteropServices.UCOMIConnectionPoint connectionPoint = null;
            // Guid(byte[]) needs exactly 16 bytes. Together they form the interface id that the
            // container matches against its connection points.
            System.Guid eventsGuid = new System.Guid(new byte[] {
                        251,
                        55,
                        13,
                        33,
                        169,
                        50,
                        212,
                        17,
                        170,
                        162,
                        0,
                        144,
                        39,
                        65,
                        241,
                        252});
            // The interop signature takes the Guid by ref. The connection point comes back through
            // the out parameter and is stored only after the call returns.
            m_ConnectionPointContainer.FindConnectionPoint(ref eventsGuid, out connectionPoint);
            m_ConnectionPoint = connectionPoint;
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        /// <summary>
        /// Each call makes its own sink and its own Advise, even for a handler that is already
        /// registered. Adding the same handler twice therefore gives two cookies, and the handler
        /// runs twice per IndexChanged event.
        /// </summary>
        public void add_IndexChanged(_IQETableEvents_IndexChangedEventHandler h)
        {
            // Locking on this instance serialises Init, list changes and Advise/Unadvise across
            // all event kinds of this provider and its Dispose.
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((m_ConnectionPoint == null))
                {
                    this.Init();
                }
                _IQETableEvents_SinkHelper helper = new _IQETableEvents_SinkHelper();
                int cookie = 0;
                // Advise runs before the delegate is set, so a callback arriving in between finds
                // a null field and is dropped. If Advise throws, the helper never reaches the list
                // and there is nothing to undo.
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_IndexChangedDelegate = h;
                // The helper joins the list only after Advise succeeds, so every listed helper has
                // a valid cookie for Unadvise or Dispose.
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Looks for the first listed sink whose index delegate equals h. Delegate Equals compares
        /// target and method, so a separately created delegate for the same method on the same
        /// object also matches. If nothing matches, the call does nothing and raises no error.
        /// </summary>
        public void remove_IndexChanged(_IQETableEvents_IndexChangedEventHandler h)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // A null list counts as 0, which skips the loop. This covers a remove before any
                // add and a remove after Dispose.
                int count = ((m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count);
                int i;
                if ((0 < count))
                {
                    for (i = 0; (i < count); i = (i + 1))
                    {
                        _IQETableEvents_SinkHelper helper = ((_IQETableEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        // Sinks created for parameter, field or table events have a null index
                        // delegate, so the null check skips them without calling Equals.
                        if (((helper.m_IndexChangedDelegate != null) 
                                    && helper.m_IndexChangedDelegate.Equals(h)))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            // The helper leaves the list before Unadvise, so a later Dispose
                            // cannot unadvise the same cookie again.
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // count was read before RemoveAt, so count <= 1 means the list is now empty.
                            // Only then is the connection point released and the list dropped, and
                            // the next add_ call runs Init again to find a fresh connection point.
                            if ((count <= 1))
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            // Only the first matching sink is removed, so a handler added twice
                            // needs two removes. The break also stops the loop before it indexes
                            // past the shortened list, because count still holds the old length.
                            break;
                        }
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Follows the same steps as add_IndexChanged, but puts h in the parameter delegate slot,
        /// so this sink answers only ParameterChanged callbacks.
        /// </summary>
        public void add_ParameterChanged(_IQETableEvents_ParameterChangedEventHandler h)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((m_ConnectionPoint == null))
                {
                    this.Init();
                }
                _IQETableEvents_SinkHelper helper = new _IQETableEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_ParameterChangedDelegate = h;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Mirrors remove_IndexChanged for parameter handlers. It searches the same shared list, so
        /// sinks for other event kinds stay advised.
        /// </summary>
        public void remove_ParameterChanged(_IQETableEvents_ParameterChangedEventHandler h)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                int count = ((m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count);
                int i;
                if ((0 < count))
                {
                    for (i = 0; (i < count); i = (i + 1))
                    {
                        _IQETableEvents_SinkHelper helper = ((_IQETableEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        if (((helper.m_ParameterChangedDelegate != null) 
                                    && helper.m_ParameterChangedDelegate.Equals(h)))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // Here too, the connection point is released only when this removal
                            // emptied the shared list. Sinks left for other event kinds keep it
                            // alive.
                            if ((count <= 1))
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Registers a FieldChanged handler through its own sink and cookie, in the same order as
        /// the other add_ methods: Init if needed, Advise, assign the delegate, then add to the
        /// list.
        /// </summary>
        public void add_FieldChanged(_IQETableEvents_FieldChangedEventHandler h)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((m_ConnectionPoint == null))
                {
                    this.Init();
                }
                _IQETableEvents_SinkHelper helper = new _IQETableEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_FieldChangedDelegate = h;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Removes the first sink whose field delegate equals h, unadvises its cookie, and releases
        /// the connection point if that was the last sink of any kind.
        /// </summary>
        public void remove_FieldChanged(_IQETableEvents_FieldChangedEventHandler h)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                int count = ((m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count);
                int i;
                if ((0 < count))
                {
                    for (i = 0; (i < count); i = (i + 1))
                    {
                        _IQETableEvents_SinkHelper helper = ((_IQETableEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        if (((helper.m_FieldChangedDelegate != null) 
                                    && helper.m_FieldChangedDelegate.Equals(h)))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((count <= 1))
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Registers a TableChanged handler. As with the other add_ methods, two subscriptions of
        /// one handler produce two independent sinks.
        /// </summary>
        public void add_TableChanged(_IQETableEvents_TableChangedEventHandler h)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((m_ConnectionPoint == null))
                {
                    this.Init();
                }
                _IQETableEvents_SinkHelper helper = new _IQETableEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_TableChangedDelegate = h;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Removes one TableChanged subscription per call. After the final sink is removed, the
        /// next add_ of any kind runs Init again on the retained container.
        /// </summary>
        public void remove_TableChanged(_IQETableEvents_TableChangedEventHandler h)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                int count = ((m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count);
                int i;
                if ((0 < count))
                {
                    for (i = 0; (i < count); i = (i + 1))
                    {
                        _IQETableEvents_SinkHelper helper = ((_IQETableEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        if (((helper.m_TableChangedDelegate != null) 
                                    && helper.m_TableChangedDelegate.Equals(h)))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((count <= 1))
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Only casts the argument to the connection-point container; no connection point is looked
        /// up until the first add_. For a COM object the cast queries the interface and throws
        /// InvalidCastException if the object does not support it.
        /// </summary>
        public _IQETableEvents_EventProvider(object objconn)
        {
            m_ConnectionPointContainer = ((System.Runtime.InteropServices.UCOMIConnectionPointContainer)(objconn));
        }
        
        /// <summary>
        /// Unadvises every listed sink, releases the connection point and clears both fields. A
        /// second call finds m_ConnectionPoint null and does nothing. The container is kept, so a
        /// later add_ would run Init and subscribe again.
        /// </summary>
        public void Dispose()
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((m_ConnectionPoint != null))
                {
                    // The loop body does not change the list, so enumerating the ArrayList while
                    // unadvising is valid.
                    foreach (_IQETableEvents_SinkHelper sinkhelper in m_aEventSinkHelpers)
                    {
                        m_ConnectionPoint.Unadvise(sinkhelper.m_dwCookie);
                    }
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                    m_ConnectionPoint = null;
                    m_aEventSinkHelpers = null;
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
            // Runs after the lock is released. It tells the runtime not to finalise this instance,
            // since the COM subscriptions have already been torn down.
            System.GC.SuppressFinalize(this);
        }
    }
    
    /// <summary>
    /// Sink for connection lifecycle callbacks. As with the table sink, each instance created by
    /// the provider below carries one of the four delegates and ignores the rest.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class _IQEConnectionEvents_SinkHelper : _IQEConnectionEvents
    {
        
        public _IQEConnectionEvents_DisconnectedEventHandler m_DisconnectedDelegate;
        
        public _IQEConnectionEvents_WillDisconnectEventHandler m_WillDisconnectDelegate;
        
        public _IQEConnectionEvents_ConnectCompleteEventHandler m_ConnectCompleteDelegate;
        
        public _IQEConnectionEvents_WillConnectEventHandler m_WillConnectDelegate;
        
        /// <summary>
        /// Cookie from Advise, used later by Unadvise. It stays 0 until the provider advises this
        /// sink.
        /// </summary>
        public int m_dwCookie;
        
        /// <summary>
        /// Forwards the connection and the event status to the handler registered through
        /// add_Disconnected.
        /// </summary>
        public void Disconnected(QEConnection a, QEEventStatusEnum b)
        {
            if ((m_DisconnectedDelegate != null))
            {
                m_DisconnectedDelegate(a, b);
            }
        }
        
        /// <summary>
        /// Unlike Disconnected, this pre-disconnect callback carries only the connection and no
        /// status value.
        /// </summary>
        public void WillDisconnect(QEConnection a)
        {
            if ((m_WillDisconnectDelegate != null))
            {
                m_WillDisconnectDelegate(a);
            }
        }
        
        public void ConnectComplete(QEConnection a, QEEventStatusEnum b)
        {
            if ((m_ConnectCompleteDelegate != null))
            {
                m_ConnectCompleteDelegate(a, b);
            }
        }
        
        /// <summary>
        /// COM passes b by reference, but the delegate takes it as out. The handler therefore
        /// cannot read the incoming value and must assign one, and that value goes back to the COM
        /// caller. With no handler, b is returned unchanged.
        /// </summary>
        public void WillConnect(QEConnection a, ref bool b)
        {
            if ((m_WillConnectDelegate != null))
            {
                m_WillConnectDelegate(a, out b);
            }
        }
        
        /// <summary>
        /// Internal constructor that starts with cookie 0 and no delegates. The provider assigns
        /// exactly one delegate after Advise.
        /// </summary>
        internal _IQEConnectionEvents_SinkHelper()
        {
            m_dwCookie = 0;
            this.m_DisconnectedDelegate = null;
            this.m_WillDisconnectDelegate = null;
            this.m_ConnectCompleteDelegate = null;
            this.m_WillConnectDelegate = null;
        }
    }
    
    internal sealed partial class _IQEConnectionEvents_EventProvider : _IQEConnectionEvents_Event, System.IDisposable
    {
        
        /// <summary>
        /// Cast from the constructor argument and used only by Init, so the connection point can be
        /// found again after it is released.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
        
        /// <summary>
        /// Lists the advised connection-event sinks. It is null until the first add_ and again
        /// after the last remove or Dispose.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        
        /// <summary>
        /// A null value means Init has not run, or the connection point has been released.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;
        
        /// <summary>
        /// Looks up the connection point for the connection event interface, which is identified by
        /// this provider's own 16-byte Guid, and starts an empty sink list. Callers hold the lock.
        /// </summary>
        private void Init()
        {
            System.Runtime.InteropServices.UCOMIConnectionPoint connectionPoint = null;
            System.Guid eventsGuid = new System.Guid(new byte[] {
                        105,
                        96,
                        232,
                        183,
                        158,
                        50,
                        212,
                        17,
                        170,
                        162,
                        0,
                        144,
                        39,
                        65,
                        241,
                        252});
            m_ConnectionPointContainer.FindConnectionPoint(ref eventsGuid, out connectionPoint);
            m_ConnectionPoint = connectionPoint;
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        /// <summary>
        /// Subscribes a Disconnected handler by advising a new sink, then storing its cookie and
        /// delegate before listing it.
        /// </summary>
        public void add_Disconnected(_IQEConnectionEvents_DisconnectedEventHandler h)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((m_ConnectionPoint == null))
                {
                    this.Init();
                }
                _IQEConnectionEvents_SinkHelper helper = new _IQEConnectionEvents_SinkHelper();
                int cookie = 0;
                // If Advise throws, the new helper is never listed and the lock is still released
                // by the finally block.
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_DisconnectedDelegate = h;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Unadvises the first sink whose Disconnected delegate equals h and releases the
        /// connection point once no sinks of any kind remain.
        /// </summary>
        public void remove_Disconnected(_IQEConnectionEvents_DisconnectedEventHandler h)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                int count = ((m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count);
                int i;
                if ((0 < count))
                {
                    for (i = 0; (i < count); i = (i + 1))
                    {
                        _IQEConnectionEvents_SinkHelper helper = ((_IQEConnectionEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        if (((helper.m_DisconnectedDelegate != null) 
                                    && helper.m_DisconnectedDelegate.Equals(h)))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((count <= 1))
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Subscribes a WillDisconnect handler. A repeated subscription creates another sink, so
        /// the handler would be called once per subscription.
        /// </summary>
        public void add_WillDisconnect(_IQEConnectionEvents_WillDisconnectEventHandler h)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((m_ConnectionPoint == null))
                {
                    this.Init();
                }
                _IQEConnectionEvents_SinkHelper helper = new _IQEConnectionEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_WillDisconnectDelegate = h;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Removes one WillDisconnect subscription. The loop ends at the first match, so the
        /// remaining duplicates stay advised.
        /// </summary>
        public void remove_WillDisconnect(_IQEConnectionEvents_WillDisconnectEventHandler h)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                int count = ((m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count);
                int i;
                if ((0 < count))
                {
                    for (i = 0; (i < count); i = (i + 1))
                    {
                        _IQEConnectionEvents_SinkHelper helper = ((_IQEConnectionEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        if (((helper.m_WillDisconnectDelegate != null) 
                                    && helper.m_WillDisconnectDelegate.Equals(h)))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((count <= 1))
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Subscribes a ConnectComplete handler with its own sink and cookie, creating the
        /// connection point on first use.
        /// </summary>
        public void add_ConnectComplete(_IQEConnectionEvents_ConnectCompleteEventHandler h)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((m_ConnectionPoint == null))
                {
                    this.Init();
                }
                _IQEConnectionEvents_SinkHelper helper = new _IQEConnectionEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_ConnectCompleteDelegate = h;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Mirrors the other remove_ methods for ConnectComplete. A call before any add_, or after
        /// Dispose, sees count 0 and does nothing.
        /// </summary>
        public void remove_ConnectComplete(_IQEConnectionEvents_ConnectCompleteEventHandler h)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                int count = ((m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count);
                int i;
                if ((0 < count))
                {
                    for (i = 0; (i < count); i = (i + 1))
                    {
                        _IQEConnectionEvents_SinkHelper helper = ((_IQEConnectionEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        if (((helper.m_ConnectCompleteDelegate != null) 
                                    && helper.m_ConnectCompleteDelegate.Equals(h)))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((count <= 1))
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Subscribes a WillConnect handler. Each sink's WillConnect writes its handler's value
        /// into the by-ref flag.
        /// </summary>
        public void add_WillConnect(_IQEConnectionEvents_WillConnectEventHandler h)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((m_ConnectionPoint == null))
                {
                    this.Init();
                }
                _IQEConnectionEvents_SinkHelper helper = new _IQEConnectionEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_WillConnectDelegate = h;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Removes the first WillConnect sink whose delegate equals h, unadvising it before any
        /// release of the connection point.
        /// </summary>
        public void remove_WillConnect(_IQEConnectionEvents_WillConnectEventHandler h)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                int count = ((m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count);
                int i;
                if ((0 < count))
                {
                    for (i = 0; (i < count); i = (i + 1))
                    {
                        _IQEConnectionEvents_SinkHelper helper = ((_IQEConnectionEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        if (((helper.m_WillConnectDelegate != null) 
                                    && helper.m_WillConnectDelegate.Equals(h)))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((count <= 1))
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Stores the container cast from objconn. All COM subscription work waits until the first
        /// add_ call.
        /// </summary>
        public _IQEConnectionEvents_EventProvider(object objconn)
        {
            m_ConnectionPointContainer = ((System.Runtime.InteropServices.UCOMIConnectionPointContainer)(objconn));
        }
        
        /// <summary>
        /// Tears down every remaining connection-event subscription under the lock and clears both
        /// fields. Calling it again does nothing.
        /// </summary>
        public void Dispose()
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((m_ConnectionPoint != null))
                {
                    // The list is not modified while it is enumerated, so unadvising inside the
                    // foreach is valid.
                    foreach (_IQEConnectionEvents_SinkHelper sinkhelper in m_aEventSinkHelpers)
                    {
                        m_ConnectionPoint.Unadvise(sinkhelper.m_dwCookie);
                    }
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                    m_ConnectionPoint = null;
                    m_aEventSinkHelpers = null;
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
            System.GC.SuppressFinalize(this);
        }
    }
    
    /// <summary>
    /// Sink for rowset callbacks: move, close and open, each with a pre-event and a completion
    /// callback, plus open progress. Its seven delegate fields follow the same one-handler-per-sink
    /// pattern as the other helpers.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class _IQERowsetEvents_SinkHelper : _IQERowsetEvents
    {
        
        public _IQERowsetEvents_MoveCompleteEventHandler m_MoveCompleteDelegate;
        
        public _IQERowsetEvents_WillMoveEventHandler m_WillMoveDelegate;
        
        public _IQERowsetEvents_ClosedEventHandler m_ClosedDelegate;
        
        public _IQERowsetEvents_WillCloseEventHandler m_WillCloseDelegate;
        
        public _IQERowsetEvents_OpenCompleteEventHandler m_OpenCompleteDelegate;
        
        public _IQERowsetEvents_OpenProgressEventHandler m_OpenProgressDelegate;
        
        public _IQERowsetEvents_WillOpenEventHandler m_WillOpenDelegate;
        
        /// <summary>
        /// Holds the Advise cookie that identifies this sink to its connection point.
        /// </summary>
        public int m_dwCookie;
        
        public void MoveComplete(QERowset a, QEMoveTypeEnum b, QEEventStatusEnum c)
        {
            if ((m_MoveCompleteDelegate != null))
            {
                m_MoveCompleteDelegate(a, b, c);
            }
        }
        
        /// <summary>
        /// The by-ref flag from COM goes to the delegate as out, so a registered handler must
        /// assign it, and that value is what COM reads back. With no handler, c keeps its incoming
        /// value.
        /// </summary>
        public void WillMove(QERowset a, QEMoveTypeEnum b, ref bool c)
        {
            if ((m_WillMoveDelegate != null))
            {
                m_WillMoveDelegate(a, b, out c);
            }
        }
        
        public void Closed(QERowset a, QEEventStatusEnum b)
        {
            if ((m_ClosedDelegate != null))
            {
                m_ClosedDelegate(a, b);
            }
        }
        
        public void WillClose(QERowset a)
        {
            if ((m_WillCloseDelegate != null))
            {
                m_WillCloseDelegate(a);
            }
        }
        
        public void OpenComplete(QERowset a, QEEventStatusEnum b)
        {
            if ((m_OpenCompleteDelegate != null))
            {
                m_OpenCompleteDelegate(a, b);
            }
        }
        
        /// <summary>
        /// Passes both integers and the status through unchanged to the OpenProgress handler.
        /// </summary>
        public void OpenProgress(QERowset a, int b, int c, QEEventStatusEnum d)
        {
            if ((m_OpenProgressDelegate != null))
            {
                m_OpenProgressDelegate(a, b, c, d);
            }
        }
        
        /// <summary>
        /// Passes the rowset and its QEQueryInfo argument through to the WillOpen handler
        /// unchanged.
        /// </summary>
        public void WillOpen(QERowset a, QEQueryInfo b)
        {
            if ((m_WillOpenDelegate != null))
            {
                m_WillOpenDelegate(a, b);
            }
        }
        
        /// <summary>
        /// Starts with cookie 0 and all seven delegates null, so until one is assigned, every
        /// callback is a no-op.
        /// </summary>
        internal _IQERowsetEvents_SinkHelper()
        {
            m_dwCookie = 0;
            this.m_MoveCompleteDelegate = null;
            this.m_WillMoveDelegate = null;
            this.m_ClosedDelegate = null;
            this.m_WillCloseDelegate = null;
            this.m_OpenCompleteDelegate = null;
            this.m_OpenProgressDelegate = null;
            this.m_WillOpenDelegate = null;
        }
    }
}
