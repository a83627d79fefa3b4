namespace PrineTro
{
    /// <summary>
    /// This class implements the class interface for the source interface PrineTro._OrICAPluginEvents.
    /// When an event is fired by the source interface PrineTro._OrICAPluginEvents, this class
    /// calls the client's event dispatcher.
    /// </summary>
    internal sealed partial class _OrICAPluginEvents_EventProvider : PrineTro._OrICAPluginEvents_Event , System.IDisposable
    {

        #region  Local variables 

        /// <summary>
        /// The IConnectionPointContainer that contains the connection point that we're
        /// advised on.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;

        /// <summary>
        /// ArrayList that tracks active connections.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;

        /// <summary>
        /// The connection point who's sink we implement.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;

        #endregion

        #region  Constructor 

        /// <summary>
        /// The constructor provided to the users of this event provider.  The users of this
        /// event provider will advise and unadvise event handlers by calling methods on
        /// this interface.
        /// </summary>
        /// <param name="container">The container.</param>
        public _OrICAPluginEvents_EventProvider (object container)
        {
            // This throws InvalidCastException if the object is not a connection point container.
            // No connection is made until the first handler is added.
            m_ConnectionPointContainer = (System.Runtime.InteropServices.UCOMIConnectionPointContainer)container;
        }

        #endregion

        #region IDisposable Members

        /// <summary>
        /// Dispose the event provider.
        /// </summary>
        public void Dispose()
        {
            // C# does not allow calling Finalize directly, so it is invoked through reflection;
            // SuppressFinalize then keeps the garbage collector from running it a second time.
            GetType ().GetMethod ( "Finalize" , System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic ).Invoke ( this , null );
            System.GC.SuppressFinalize(this);
        }

        #endregion

        #region  Initialization  

        /// <summary>
        /// Setup up for firing events.
        /// </summary>
        private void Init ()
        {
            System.Runtime.InteropServices.UCOMIConnectionPoint connectionPoint = null;

            // Find the connection point.
            System.Guid eventsGuid = new System.Guid ( new byte[] {0x81,0x91,0x62,0x97,0x99,0xc7,0xd2,0x11,0x80,0xdc,0x00,0x10,0x4b,0x9e,0x0f,0xc1} );
            // Asks the container for the connection point of the events interface identified by
            // this IID.
            m_ConnectionPointContainer.FindConnectionPoint ( ref eventsGuid , out connectionPoint );
            m_ConnectionPoint = connectionPoint;

            // Create the sink list
            m_aEventSinkHelpers = new System.Collections.ArrayList ();
        }

        #endregion

        #region  Event _OrICAPluginEvents_PreferredAssociateClickedEventHandler 

        /// <summary>
        /// Used to add and remove event handlers for the PreferredAssociateClicked event.
        /// </summary>
        public event PrineTro._OrICAPluginEvents_PreferredAssociateClickedEventHandler PreferredAssociateClicked
        {
            add
            {
                // demand a lock on this object 
                lock (this) 
                { 
                    // The connection point is looked up on the first subscription, and again after
                    // the last removal has released it.
                    if ( null == m_ConnectionPoint ) 
                    { 
                        Init (); 
                    } 
 
                    // Create a connection point helper.
                    _OrICAPluginEvents_SinkHelper pEventSinkHelper = new _OrICAPluginEvents_SinkHelper ();
 
                    // Add the sink.
                    int dwCookie = 0;
                    // Each handler gets its own sink and its own Advise. The cookie is kept so
                    // that exactly this sink can be unadvised. If Advise throws, the helper is
                    // never added to the list.
                    m_ConnectionPoint.Advise ( pEventSinkHelper , out dwCookie );
                    pEventSinkHelper.m_dwCookie = dwCookie;
                    // A helper carries only one of the three delegates. The other two stay null,
                    // which the null checks in each remove rely on.
                    pEventSinkHelper.m_PreferredAssociateClickedDelegate = value;
                    m_aEventSinkHelpers.Add ( pEventSinkHelper );
                } 
            }
            remove
            {
                // demand a lock on this object 
                lock (this) 
                { 
                    // Find the matching event helper.
                    int iSinkCount = null == m_aEventSinkHelpers ? 0 : m_aEventSinkHelpers.Count;
                    // The loop breaks right after RemoveAt, so the count it read before the
                    // removal is never used on the shorter list. Only the first match is removed,
                    // so a handler added twice needs two removals.
                    for ( int i = 0 ; i < iSinkCount ; i ++ ) 
                    { 
                        _OrICAPluginEvents_SinkHelper pEventSinkHelper = (_OrICAPluginEvents_SinkHelper)m_aEventSinkHelpers[i];
                        // Delegate Equals compares target and method, so a new delegate built from
                        // the same handler still matches. Helpers for the other two events hold
                        // null here and are skipped.
                        if ( null != pEventSinkHelper.m_PreferredAssociateClickedDelegate && pEventSinkHelper.m_PreferredAssociateClickedDelegate.Equals ( value ) )
                        { 
                            // Remove the sink.
                            m_aEventSinkHelpers.RemoveAt ( i );
                            // The helper leaves the list before Unadvise runs. If Unadvise throws,
                            // the handler is already gone from the list.
                            m_ConnectionPoint.Unadvise ( pEventSinkHelper.m_dwCookie );
 
                            // iSinkCount was read before RemoveAt, so a value of 1 means the list
                            // is now empty. The list is shared by all three events, so the
                            // connection point is released only when no handler of any event
                            // remains.
                            if ( 1 >= iSinkCount )
                            {
                                // We have no more sinks release the connection point.
                                System.Runtime.InteropServices.Marshal.ReleaseComObject ( m_ConnectionPoint );
                                // Clearing both fields makes the next add call Init again, which
                                // finds a fresh connection point and a new list.
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    } 
                } 
            }
        }

        #endregion
        #region  Event _OrICAPluginEvents_PlacePartClickedEventHandler 

        /// <summary>
        /// Used to add and remove event handlers for the PlacePartClicked event.
        /// </summary>
        public event PrineTro._OrICAPluginEvents_PlacePartClickedEventHandler PlacePartClicked
        {
            add
            {
                // demand a lock on this object 
                lock (this) 
                { 
                    // The lazy setup works the same way as for PreferredAssociateClicked.
                    if ( null == m_ConnectionPoint ) 
                    { 
                        Init (); 
                    } 
 
                    // Create a connection point helper.
                    _OrICAPluginEvents_SinkHelper pEventSinkHelper = new _OrICAPluginEvents_SinkHelper ();
 
                    // Add the sink.
                    int dwCookie = 0;
                    m_ConnectionPoint.Advise ( pEventSinkHelper , out dwCookie );
                    pEventSinkHelper.m_dwCookie = dwCookie;
                    pEventSinkHelper.m_PlacePartClickedDelegate = value;
                    m_aEventSinkHelpers.Add ( pEventSinkHelper );
                } 
            }
            remove
            {
                // demand a lock on this object 
                lock (this) 
                { 
                    // Find the matching event helper.
                    int iSinkCount = null == m_aEventSinkHelpers ? 0 : m_aEventSinkHelpers.Count;
                    for ( int i = 0 ; i < iSinkCount ; i ++ ) 
                    { 
                        _OrICAPluginEvents_SinkHelper pEventSinkHelper = (_OrICAPluginEvents_SinkHelper)m_aEventSinkHelpers[i];
                        if ( null != pEventSinkHelper.m_PlacePartClickedDelegate && pEventSinkHelper.m_PlacePartClickedDelegate.Equals ( value ) )
                        { 
                            // Remove the sink.
                            m_aEventSinkHelpers.RemoveAt ( i );
                            m_ConnectionPoint.Unadvise ( pEventSinkHelper.m_dwCookie );
 
                            // iSinkCount is the count before removal and covers the sinks of all
                            // three events.
                            if ( 1 >= iSinkCount )
                            {
                                // We have no more sinks release the connection point.
                                System.Runtime.InteropServices.Marshal.ReleaseComObject ( m_ConnectionPoint );
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    } 
                } 
            }
        }

        #endregion
        #region  Event _OrICAPluginEvents_AssociateUrlClickedEventHandler 

        /// <summary>
        /// Used to add and remove event handlers for the AssociateUrlClicked event.
        /// </summary>
        public event PrineTro._OrICAPluginEvents_AssociateUrlClickedEventHandler AssociateUrlClicked
        {
            add
            {
                // demand a lock on this object 
                lock (this) 
                { 
                    // The lazy setup works the same way as for PreferredAssociateClicked.
                    if ( null == m_ConnectionPoint ) 
                    { 
                        Init (); 
                    } 
 
                    // Create a connection point helper.
                    _OrICAPluginEvents_SinkHelper pEventSinkHelper = new _OrICAPluginEvents_SinkHelper ();
 
                    // Add the sink.
                    int dwCookie = 0;
                    m_ConnectionPoint.Advise ( pEventSinkHelper , out dwCookie );
                    pEventSinkHelper.m_dwCookie = dwCookie;
                    pEventSinkHelper.m_AssociateUrlClickedDelegate = value;
                    m_aEventSinkHelpers.Add ( pEventSinkHelper );
                } 
            }
            remove
            {
                // demand a lock on this object 
                lock (this) 
                { 
                    // Find the matching event helper.
                    int iSinkCount = null == m_aEventSinkHelpers ? 0 : m_aEventSinkHelpers.Count;
                    for ( int i = 0 ; i < iSinkCount ; i ++ ) 
                    { 
                        _OrICAPluginEvents_SinkHelper pEventSinkHelper = (_OrICAPluginEvents_SinkHelper)m_aEventSinkHelpers[i];
                        if ( null != pEventSinkHelper.m_AssociateUrlClickedDelegate && pEventSinkHelper.m_AssociateUrlClickedDelegate.Equals ( value ) )
                        { 
                            // Remove the sink.
                            m_aEventSinkHelpers.RemoveAt ( i );
                            m_ConnectionPoint.Unadvise ( pEventSinkHelper.m_dwCookie );
 
                            // iSinkCount is the count before removal and covers the sinks of all
                            // three events.
                            if ( 1 >= iSinkCount )
                            {
                                // We have no more sinks release the connection point.
                                System.Runtime.InteropServices.Marshal.ReleaseComObject ( m_ConnectionPoint );
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    } 
                } 
            }
        }

        #endregion
    }
}
