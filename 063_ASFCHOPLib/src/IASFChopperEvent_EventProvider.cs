namespace ASFCHOPLib {
    using System;
    using System.Collections;
    using System.Runtime.InteropServices;
    using System.Threading;

    /// <summary>
    ///This class provides the Event Routing for ASFChopperEvents.
    ///A Event Provider provides an implementation of the COM connection point.
    ///This allow sink objects to connect to this provider so that it can pass events to the sink object.
    /// </summary>
    internal sealed partial class IASFChopperEvent_EventProvider : IASFChopperEvent_Event, IDisposable  {      
        //This object points to the Event provider
        UCOMIConnectionPointContainer m_ConnectionPointContainer;

        //This is an internal array list that contains all the sink objects that are attaching to this connection point.
        ArrayList m_aEventSinkHelpers;
        
        //This is the connection point that manages all the connects points for the event provider object.
        UCOMIConnectionPoint m_ConnectionPoint;
  
        //Constructor passes all the information to the underlying provider object to  set up the events.
        public IASFChopperEvent_EventProvider (Object sourceObject) {
            //Get the connection point container.
            m_ConnectionPointContainer = (UCOMIConnectionPointContainer)sourceObject;                      
        }

        /// <summary>
        ///Initialize this class with the callback operation available to  client.
        ///This method will walk the list of available connection point and try to identify the interface and then obtain the connection point
        ///for that interface. Failing that will result in exception being thrown.
        /// </summary>
        void Init () {

            // A lookup that throws leaves m_ConnectionPoint null and nothing stored. The exception
            // passes out of the add_ caller with the lock released, and a later add retries from
            // scratch.
            UCOMIConnectionPoint connectionPoint = null;

                        //Get the GUID for the interface type specified for this event provider.
            Guid IID_IASFChopperEvent = new Guid(new byte[] {0x22,0x18,0x67,0x4D,0x5A,0x9A,0xD3,0x11,0x8E,0xDC,0x00,0xC0,0x4F,0x61,0x09,0xCF});

            //Find the connection point for that interface.

            m_ConnectionPointContainer.FindConnectionPoint(ref IID_IASFChopperEvent, out connectionPoint);
                   
            //Save the connection point.
            m_ConnectionPoint = connectionPoint;
            
            //Create a temporary array for the sink objects.
            m_aEventSinkHelpers  = new ArrayList();

        }

        /// <summary>
        /// Implementation for the IASFChopperEvents::Progress.
        /// This function will add the sent delegate to the internal list and hook it up to receive the Progress event.
        /// </summary>
        public void add_Progress(IASFChopperEvent_ProgressEventHandler handler) {
            // All six accessors lock the same object, so Init runs only once per connection and
            // the list and the connection point change together.
            Monitor.Enter(this);
            try {
                //Init the connection stuff if not already there.
                if(m_ConnectionPoint == null)
                    Init();

                //Create a new sink to help receive the events and add it to the list of objects.
                IASFChopperEvent_SinkHelper newSink = new IASFChopperEvent_SinkHelper();
                // Each handler gets its own sink and its own Advise cookie, even when it is the
                // same delegate added twice.
                int cookie;

                //Advise the connection point about the new sink object.
                m_ConnectionPoint.Advise(newSink, out cookie);

                //Save the cookie for future un-advise.
                newSink.m_dwCookie = cookie;

                //Set the delegate to be invoked when the event is received.
                newSink.m_ProgressDelegate = handler;

                //Add it to the list of objects.
                m_aEventSinkHelpers.Add(newSink);

            }
            finally {
                // The lock is released in finally so that a failed Init or Advise does not leave
                // later add or remove calls blocked.
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Implementation for the IASFChopperEvents::Progress.
        /// This function will remove the sent delegate from the internal list and un-hook it so that it is no longer valid.
        /// </summary>
        public void remove_Progress(IASFChopperEvent_ProgressEventHandler handler) {
            Monitor.Enter(this);
            try {
                // Only the first sink whose delegate matches is removed. The loop breaks straight
                // after RemoveAt, so the shifted indexes and the stale count are never used.
                int numSinks = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                
                for(int index = 0; index < numSinks; index++) {
                    IASFChopperEvent_SinkHelper sink = (IASFChopperEvent_SinkHelper)m_aEventSinkHelpers[index];
                    // Delegate Equals compares target and method, so an equal delegate built
                    // separately from the one that was added still matches. A handler that was
                    // added twice needs two removes.
                    if(sink.m_ProgressDelegate != null && sink.m_ProgressDelegate.Equals(handler)) {
                        m_aEventSinkHelpers.RemoveAt(index);
                        // The cookie saved at add time identifies this sink's advise on the
                        // connection point.
                        m_ConnectionPoint.Unadvise(sink.m_dwCookie);

                        // numSinks was read before RemoveAt, so a value of 1 means the list is now
                        // empty. The list holds Progress, Info and Finished sinks together, so the
                        // connection point is released only when no handler of any kind is left.
                        if(numSinks <= 1) {
                            // After this release the wrapper must not be called again, which is
                            // why the field is cleared next.
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            // The connection point and the sink list are always null or set
                            // together. Nulling both makes the next add_ call Init again, which
                            // finds a new connection point.
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Implementation for the IASFChopperEvents::Info.
        /// This function will add the sent delegate to the internal list and hook it up to receive the Info event.
        /// </summary>
        public void add_Info(IASFChopperEvent_InfoEventHandler handler) {
            Monitor.Enter(this);
            try {
                //Init the connection stuff if not already there.
                if(m_ConnectionPoint == null)
                    Init();

                //Create a new sink to help receive the events and add it to the list of objects.
                IASFChopperEvent_SinkHelper newSink = new IASFChopperEvent_SinkHelper();
                int cookie;

                //Advise the connection point about the new sink object.
                m_ConnectionPoint.Advise(newSink, out cookie);

                //Save the cookie for future un-advise.
                newSink.m_dwCookie = cookie;

                //Set the delegate to be invoked when the event is received.
                newSink.m_InfoDelegate = handler;

                //Add it to the list of objects.
                m_aEventSinkHelpers.Add(newSink);

            }
            finally {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Implementation for the IASFChopperEvents::Info.
        /// This function will remove the sent delegate from the internal list and un-hook it so that it is no longer valid.
        /// </summary>
        public void remove_Info(IASFChopperEvent_InfoEventHandler handler) {
            Monitor.Enter(this);
            try {
                int numSinks = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                
                for(int index = 0; index < numSinks; index++) {
                    IASFChopperEvent_SinkHelper sink = (IASFChopperEvent_SinkHelper)m_aEventSinkHelpers[index];
                    if(sink.m_InfoDelegate != null && sink.m_InfoDelegate.Equals(handler)) {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(sink.m_dwCookie);

                        if(numSinks <= 1) {
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Implementation for the IASFChopperEvents::Finished.
        /// This function will add the sent delegate to the internal list and hook it up to receive the Finished event.
        /// </summary>
        public void add_Finished(IASFChopperEvent_FinishedEventHandler handler) {
            Monitor.Enter(this);
            try {
                //Init the connection stuff if not already there.
                if(m_ConnectionPoint == null)
                    Init();

                //Create a new sink to help receive the events and add it to the list of objects.
                IASFChopperEvent_SinkHelper newSink = new IASFChopperEvent_SinkHelper();
                int cookie;

                //Advise the connection point about the new sink object.
                m_ConnectionPoint.Advise(newSink, out cookie);

                //Save the cookie for future un-advise.
                newSink.m_dwCookie = cookie;

                //Set the delegate to be invoked when the event is received.
                newSink.m_FinishedDelegate = handler;

                //Add it to the list of objects.
                m_aEventSinkHelpers.Add(newSink);

            }
            finally {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Implementation for the IASFChopperEvents::Finished.
        /// This function will remove the sent delegate from the internal list and un-hook it so that it is no longer valid.
        /// </summary>
        public void remove_Finished(IASFChopperEvent_FinishedEventHandler handler) {
            Monitor.Enter(this);
            try {
                int numSinks = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                
                for(int index = 0; index < numSinks; index++) {
                    IASFChopperEvent_SinkHelper sink = (IASFChopperEvent_SinkHelper)m_aEventSinkHelpers[index];
                    if(sink.m_FinishedDelegate != null && sink.m_FinishedDelegate.Equals(handler)) {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(sink.m_dwCookie);

                        if(numSinks <= 1) {
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally {
                Monitor.Exit(this);
            }
        }
        
        public void Dispose() {
            // GC.SuppressFinalize stops the same cleanup from running a second time on the
            // finalizer thread once Dispose has done it.
            Finalize();
            GC.SuppressFinalize(this);
        }   
    }
}
