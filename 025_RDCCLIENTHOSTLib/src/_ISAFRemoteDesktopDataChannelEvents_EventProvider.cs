#pragma warning disable 1591

namespace RDCCLIENTHOSTLib
{

    using System;
    using System.Runtime.InteropServices;
    using System.Collections;


    /// <summary>
    /// Events interface for SAFRemoteDesktopDataChannel -&gt; _ISAFRemoteDesktopDataChannelEvents
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    internal sealed partial class _ISAFRemoteDesktopDataChannelEvents_EventProvider : _ISAFRemoteDesktopDataChannelEvents_Event, IDisposable
    {
	
	
        /// <summary>
        /// Maintains a List of helper classes that maintains a relationship between each sink and a Cookie.  
        /// </summary>
	
        private ArrayList m_aEventSinkHelpers;
	
        /// <summary>
        /// An interface pointer to IConnectionPointContainer of event provider
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;

        /// <summary>
        /// A pointer to the IConnectionPoint for given event interface
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;
	
	
        /// <summary>
        /// Method to fetch ConnectionPoint corresponding to each of the event interfaces supported by the 
        /// given source interface
        /// </summary>
	
        private void Init()
        {
            System.Runtime.InteropServices.UCOMIConnectionPoint point = null;

            // compare the incoming UID with each supported event interfaces UUID and get the corresponding connection point
            System.Guid uuidIID;
            // Guid(byte[]) reads this array as the 16-byte ID of the data channel event interface.
            // It must stay exactly 16 bytes long.
            byte[] guidBytes_IID = {188, 121, 174, 89, 33, 151, 223, 66, 147, 150, 157, 152, 231, 247, 163, 150 };
            uuidIID = new System.Guid(guidBytes_IID);
            // If the lookup fails, this call throws and leaves m_ConnectionPoint null, so the next
            // add retries Init.
            m_ConnectionPointContainer.FindConnectionPoint(ref uuidIID, out point);
            m_ConnectionPoint = point;
            m_aEventSinkHelpers = new ArrayList();
		
        }
	
	
        /// <summary>
        /// Associates the given implementation of ChannelDataReady and the sink interface IDispatch with a cookie.
        /// The cookie is maintained in the helper class that is stored to maintain relationship between each
        /// sink and the cookie.
        /// The ChannelDataReady delegate that is added to the invocation list ensures that 
        /// the Event_ChannelDataReady method of new sink gets called everytime a ChannelDataReady event happens.
        /// </summary>
        /// <param name="ChannelDataReadyDelegate">
        /// Instance of the event receiver that will implement Event_ChannelDataReady method.
        /// </param>
        public void add_ChannelDataReady(_ISAFRemoteDesktopDataChannelEvents_ChannelDataReadyEventHandler ChannelDataReadyDelegate)
        {
            // Add and remove share this lock because they share one connection point and one
            // helper list.
            lock (this) 
            {
                if (m_ConnectionPoint == null) 
                {
                    Init();
                }

                // Wrap an object around sink and the ChannelDataReady method that needs to be
                // called to fire the ChannelDataReady event
                _ISAFRemoteDesktopDataChannelEvents_SinkHelper Helper = new _ISAFRemoteDesktopDataChannelEvents_SinkHelper();
                int cookie = 0;
                // Each add advises its own sink with its own cookie. The same delegate added twice
                // gets ChannelDataReady twice.
                m_ConnectionPoint.Advise(Helper, out cookie);
                Helper.m_dwCookie = cookie;
                Helper.m_ChannelDataReadyDelegate = ChannelDataReadyDelegate;
                // The helper is stored only after Advise has succeeded.
                m_aEventSinkHelpers.Add(Helper);
                
            }
		
        }

        /// <summary>
        /// Removes the sink interface and the implementation of ChannelDataReady delegate from the invocation list.
        /// Based on the stored cookie, advisory connection between the IConnectionPoint managed object
        /// and the event source/receiver is broken.
        /// </summary>
        /// <param name="ChannelDataReadyDelegate">
        /// Instance of the object implementing the ChannelDataReady delegate that has to be removed.
        /// </param>
        public void remove_ChannelDataReady(_ISAFRemoteDesktopDataChannelEvents_ChannelDataReadyEventHandler ChannelDataReadyDelegate)
        {
            lock (this) 
            {
                // Returns early when nothing is subscribed, or when the handler is null.
                if (m_ConnectionPoint == null || ChannelDataReadyDelegate == null)
                    return;

                int index = 0;
                int count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
			
                while (index < count) 
                {
                    _ISAFRemoteDesktopDataChannelEvents_SinkHelper sinkhelper = (_ISAFRemoteDesktopDataChannelEvents_SinkHelper)m_aEventSinkHelpers[index];
                    // Delegate Equals compares target and method. Only the first equal helper is
                    // removed, so a handler added twice needs two removes.
                    if (sinkhelper.m_ChannelDataReadyDelegate != null && sinkhelper.m_ChannelDataReadyDelegate.Equals(ChannelDataReadyDelegate)) 
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(sinkhelper.m_dwCookie);

                        // The count was read before RemoveAt, so 1 means the list is now empty.
                        // Releasing the connection point then makes the next add run Init again.
                        if (count == 1) 
                        {
				
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;

                        }
                        break;
                    }
                    index++;
                }
                
            }
		
        }		
		
        /// <summary>
        /// This only casts the source object. The connection point is looked up on the first add.
        /// </summary>
        public _ISAFRemoteDesktopDataChannelEvents_EventProvider(object ConnectionPointContainer)
        {
            m_ConnectionPointContainer = (UCOMIConnectionPointContainer)ConnectionPointContainer;
        }
	
	
        /// <summary>
        /// Dispose
        /// </summary>
        public void Dispose()
        {
            lock (this)
            {
                if (m_ConnectionPoint != null)
                {
                    int count = m_aEventSinkHelpers.Count;
                    for (int index = 0; index < count; index++)
                    {
                        _ISAFRemoteDesktopDataChannelEvents_SinkHelper sinkhelper = (_ISAFRemoteDesktopDataChannelEvents_SinkHelper)m_aEventSinkHelpers[index];
                        m_ConnectionPoint.Unadvise(sinkhelper.m_dwCookie);
                    }
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                    m_ConnectionPoint = null;
                    m_aEventSinkHelpers = null;
                }
            }
            GC.SuppressFinalize(this);
        }

    }
}
#pragma warning restore 1591
