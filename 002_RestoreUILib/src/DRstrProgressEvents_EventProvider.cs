namespace RestoreUILib
{
    /// <summary>
    /// An implementation of the Event interface that objects can implement for the client Event consumer.
    /// </summary>
    internal sealed partial class DRstrProgressEvents_EventProvider :  DRstrProgressEvents_Event ,System.IDisposable 
    {
        // Our private Event provider that implements all guts of the Event provider interfaces.

        // We need to hold onto the Connection Point container so that we can call Advise/Unadvise as
        // people add/remove delegates to our Interface events.
        //
        private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer = null;

        // We keep an array list of delegate"holders" which know how to delegate from
        // the COM world back to .NET.
        //
        private System.Collections.ArrayList   m_aEventSinkHelpers   = null;

        // We need to cache the ConnectionPoint so we can call Advise/Unadvise as people add/remove
        // delegates to our Interface events.
        //
        private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint = null;

        /// <summary>
        /// Finds the ConnectionPoint for the Managed Event provider to do its work.
        /// </summary>
        /// <remarks> 
        /// Once we have found the connection point, there is no reason to do it again. 
        /// </remarks>
        private void Init()
        {
            //Find the connection point for this Event interface.  
            //
            System.Runtime.InteropServices.UCOMIConnectionPoint managedConnectionPoint = null;
            System.Guid __eventSourceIID = new System.Guid( new System.Byte [] { 162,44,115,224,220,128,211,17,185,230,0,192,79,121,227,153 } ) ;
            m_ConnectionPointContainer.FindConnectionPoint( ref __eventSourceIID , out managedConnectionPoint );

            //Cache the references we'll need for Advise/UnAdvise
            //
            m_ConnectionPoint = managedConnectionPoint ;
            m_aEventSinkHelpers = new System.Collections.ArrayList() ;
        }

        /// <summary>
        /// Delegate"ized" version of the DRstrProgressEvents.oncreate event.
        /// </summary>
        public event DRstrProgressEvents_oncreateEventHandler oncreate
        {
            add
            {
                // Locking on this keeps add and remove from changing the helper list or connection
                // point at the same time.
                System.Threading.Monitor.Enter( this ) ;
                try
                {
                    // After the last handler is removed, the connection point is null again, so
                    // the next add finds it afresh and starts a new helper list.
                    if ( null == m_ConnectionPoint )
                    {
                        Init() ;
                    }
                    DRstrProgressEvents_SinkHelper eventSinkHelper = new DRstrProgressEvents_SinkHelper() ;
                    
                    System.Int32 cookie = 0 ;
                    // Advise returns the cookie that Unadvise needs later, so it is kept on the
                    // helper.
                    m_ConnectionPoint.Advise( eventSinkHelper  , out cookie );
                    
                    eventSinkHelper.m_dwCookie     = cookie ;
                    eventSinkHelper.m_oncreateDelegate = value ;
                    
                    m_aEventSinkHelpers.Add( eventSinkHelper ) ;
                }
                finally
                {
                    System.Threading.Monitor.Exit( this ) ;
                }
            }
            remove
            {
                System.Threading.Monitor.Enter( this ) ;
                try
                {
                    // Count is taken before RemoveAt, so Count <= 1 means the helper being removed
                    // was the last one. The loop breaks right after removing, so the outdated
                    // Count is never used to index.
                    System.Int32 Count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count ;
                    for ( int index = 0 ; index < Count ; index++ )
                    {
                        DRstrProgressEvents_SinkHelper sinkHelperHandler = (DRstrProgressEvents_SinkHelper)m_aEventSinkHelpers [index] ;
                        // Only the first matching helper is removed, so a handler added twice
                        // needs two removals.
                        if ( ( null != sinkHelperHandler.m_oncreateDelegate ) && ( sinkHelperHandler.m_oncreateDelegate.Equals(value) ) )
                        {
                            m_aEventSinkHelpers.RemoveAt( index ) ;
                            m_ConnectionPoint.Unadvise( sinkHelperHandler.m_dwCookie )  ;
                            if ( Count <= 1 ) 
                            {
                                // Releases the cached connection point once no sinks are advised.
                                System.Runtime.InteropServices.Marshal.ReleaseComObject( m_ConnectionPoint ) ;
                                m_ConnectionPoint = null ;
                                m_aEventSinkHelpers = null ;
                            }
                            break ;
                        }
                    }
                }
                finally
                {
                    System.Threading.Monitor.Exit( this ) ;
                }
            }
        }

        public DRstrProgressEvents_EventProvider( System.Object container )
        {
            // The cast throws if the container does not implement the connection point container
            // interface.
            m_ConnectionPointContainer = (System.Runtime.InteropServices.UCOMIConnectionPointContainer) container ;
        }
        
        #region IDisposable Members

        public void Dispose()
        {
            Cleanup();
            // Finalization is suppressed only after Cleanup returns.
            System.GC.SuppressFinalize( this ) ;
        }

        #endregion
    }
}
