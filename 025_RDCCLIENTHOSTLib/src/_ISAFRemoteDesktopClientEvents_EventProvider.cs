#pragma warning disable 1591

namespace RDCCLIENTHOSTLib
{

    using System;
    using System.Runtime.InteropServices;
    using System.Collections;


    /// <summary>
    /// Desktop Sharing Client Object Events -&gt; SAFRemoteDesktopClientEvents
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    internal sealed partial class _ISAFRemoteDesktopClientEvents_EventProvider : _ISAFRemoteDesktopClientEvents_Event, IDisposable
    {
	
        /// <summary>
        /// Maintains a List of helper classes that maintains a relationship between each sink and a Cookie.  
        /// </summary>
	
        private ArrayList m_aEventSinkHelpers;
	
        /// <summary>
        /// An interface pointer to IConnectionPointContainer of source object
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
            // Guid(byte[]) reads this array as the 16-byte ID of the event interface to look up.
            // The constructor throws unless the array is exactly 16 bytes long.
            byte[] guidBytes_IID = {246, 152, 122, 50, 55, 179, 176, 67, 163, 222, 64, 139, 70, 230, 196, 206 };
            uuidIID = new System.Guid(guidBytes_IID);
            // If the lookup fails, this call throws before m_ConnectionPoint or the list is set.
            // Both stay null, so the next add calls Init again.
            m_ConnectionPointContainer.FindConnectionPoint(ref uuidIID, out point);
            m_ConnectionPoint = point;
            // The list is created only here and set back to null together with m_ConnectionPoint.
            // So it exists exactly while m_ConnectionPoint is non-null.
            m_aEventSinkHelpers = new ArrayList();
		
        }
	
	
        /// <summary>
        /// Associates the given implementor of BeginConnect and the sink interface IDispatch with a cookie.
        /// The cookie is maintained in the helper class that is stored to maintain relationship between each
        /// sink and the cookie.
        /// The BeginConnect delegate that is added to the invocation list ensures that 
        /// the Event_BeginConnect method of new sink gets called everytime a BeginConnect event happens.
        /// </summary>
        /// <param name="BeginConnectDelegate">
        /// Instance of the event source that will implement Event_BeginConnect method.
        /// </param>
        public void add_BeginConnect(_ISAFRemoteDesktopClientEvents_BeginConnectEventHandler BeginConnectDelegate)
        {
            // Every add and remove method in this class locks the same object, because they all
            // share one connection point and one helper list.
            lock (this) 
            {
                // The connection point is fetched lazily: on the first add, and again after the
                // last remove has released it.
                if (m_ConnectionPoint == null) 
                {
                    Init();
                }

                // Wrap an object around sink and the BeginConnect method that needs to be
                // called to fire the BeginConnect event
                _ISAFRemoteDesktopClientEvents_SinkHelper Helper = new _ISAFRemoteDesktopClientEvents_SinkHelper();
                int cookie = 0;
                // Each add advises a separate sink and gets its own cookie. If Advise throws, the
                // helper is never stored. Adding the same delegate twice advises two sinks, and
                // the event is then delivered twice.
                m_ConnectionPoint.Advise(Helper, out cookie);
                // The cookie is kept so that Unadvise can later detach exactly this sink.
                Helper.m_dwCookie = cookie;
                // A helper carries one delegate only. Its other event fields stay null, so the
                // remove methods for other events never match it.
                Helper.m_BeginConnectDelegate = BeginConnectDelegate;
                // The helper is stored only after Advise has succeeded, so every listed helper
                // holds a valid cookie.
                m_aEventSinkHelpers.Add(Helper);
                
            }
		
        }

        /// <summary>
        /// Removes the implementor of BeginConnect associated with the sink interface IDispatch.
        /// Based on the stored cookie, advisory connection between the IConnectionPoint managed object
        /// and the new event sink implemention is broken.
        /// </summary>
        /// <param name="BeginConnectDelegate">
        /// Instance of the implementor of event handler that has to be removed
        /// </param>
        public void remove_BeginConnect(_ISAFRemoteDesktopClientEvents_BeginConnectEventHandler BeginConnectDelegate)
        {
            lock (this) 
            {
                // Before any add, or after the last remove, there is nothing to detach. A null
                // handler is ignored here.
                if (m_ConnectionPoint == null || BeginConnectDelegate == null)
                    return;

                int index = 0;
                // The count is read before any removal. The loop breaks right after removing, so
                // the stale count is never used to index.
                int count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
			
                while (index < count) 
                {
                    _ISAFRemoteDesktopClientEvents_SinkHelper sinkhelper = (_ISAFRemoteDesktopClientEvents_SinkHelper)m_aEventSinkHelpers[index];
                    // Delegate Equals compares target and method, so a newly built delegate for
                    // the same method on the same object matches. Only the first match is removed;
                    // a handler added twice needs two removes.
                    if (sinkhelper.m_BeginConnectDelegate != null && sinkhelper.m_BeginConnectDelegate.Equals(BeginConnectDelegate)) 
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(sinkhelper.m_dwCookie);

                        // Because count was read before RemoveAt, 1 means the list is now empty
                        // across all event kinds. For example, one BeginConnect helper plus one
                        // Connected helper gives a count of 2, so removing one keeps the
                        // connection point.
                        if (count == 1) 
                        {
				
                            // Releasing the connection point and nulling both fields makes the
                            // next add run Init again. The container itself is kept.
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
        /// Associates the given implementor of ListenConnect and the sink interface IDispatch with a cookie.
        /// The cookie is maintained in the helper class that is stored to maintain relationship between each
        /// sink and the cookie.
        /// The ListenConnect delegate that is added to the invocation list ensures that 
        /// the Event_ListenConnect method of new sink gets called everytime a ListenConnect event happens.
        /// </summary>
        /// <param name="ListenConnectDelegate">
        /// Instance of the event source that will implement Event_ListenConnect method.
        /// </param>
        public void add_ListenConnect(_ISAFRemoteDesktopClientEvents_ListenConnectEventHandler ListenConnectDelegate)
        {
            // Same scheme as BeginConnect: one advised sink per added delegate, all in the shared
            // list.
            lock (this) 
            {
                if (m_ConnectionPoint == null) 
                {
                    Init();
                }

                // Wrap an object around sink and the ListenConnect method that needs to be
                // called to fire the ListenConnect event
                _ISAFRemoteDesktopClientEvents_SinkHelper Helper = new _ISAFRemoteDesktopClientEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(Helper, out cookie);
                Helper.m_dwCookie = cookie;
                Helper.m_ListenConnectDelegate = ListenConnectDelegate;
                m_aEventSinkHelpers.Add(Helper);
                
            }
		
        }

        /// <summary>
        /// Removes the implementor of ListenConnect associated with the sink interface IDispatch.
        /// Based on the stored cookie, advisory connection between the IConnectionPoint managed object
        /// and the new event sink implemention is broken.
        /// </summary>
        /// <param name="ListenConnectDelegate">
        /// Instance of the implementor of event handler that has to be removed
        /// </param>
        public void remove_ListenConnect(_ISAFRemoteDesktopClientEvents_ListenConnectEventHandler ListenConnectDelegate)
        {
            lock (this) 
            {
                // Returns early when nothing is subscribed to any event, or when the handler is
                // null.
                if (m_ConnectionPoint == null || ListenConnectDelegate == null)
                    return;

                int index = 0;
                int count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
			
                while (index < count) 
                {
                    _ISAFRemoteDesktopClientEvents_SinkHelper sinkhelper = (_ISAFRemoteDesktopClientEvents_SinkHelper)m_aEventSinkHelpers[index];
                    if (sinkhelper.m_ListenConnectDelegate != null && sinkhelper.m_ListenConnectDelegate.Equals(ListenConnectDelegate)) 
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(sinkhelper.m_dwCookie);

                        // 1 is the size before removal, so this frees the connection point only
                        // when no helper of any event kind remains.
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
        /// Associates the given implementor of RemoteControlRequestComplete and the sink interface IDispatch with a cookie.
        /// The cookie is maintained in the helper class that is stored to maintain relationship between each
        /// sink and the cookie.
        /// The RemoteControlRequestComplete delegate that is added to the invocation list ensures that 
        /// the Event_RemoteControlRequestComplete method of new sink gets called everytime a RemoteControlRequestComplete event happens.
        /// </summary>
        /// <param name="RemoteControlRequestCompleteDelegate">
        /// Instance of the event source that will implement Event_RemoteControlRequestComplete method.
        /// </param>
        public void add_RemoteControlRequestComplete(_ISAFRemoteDesktopClientEvents_RemoteControlRequestCompleteEventHandler RemoteControlRequestCompleteDelegate)
        {
            // Same scheme as BeginConnect: one advised sink per added delegate, all in the shared
            // list.
            lock (this) 
            {
                if (m_ConnectionPoint == null) 
                {
                    Init();
                }

                // Wrap an object around sink and the RemoteControlRequestComplete method that needs to be
                // called to fire the RemoteControlRequestComplete event
                _ISAFRemoteDesktopClientEvents_SinkHelper Helper = new _ISAFRemoteDesktopClientEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(Helper, out cookie);
                Helper.m_dwCookie = cookie;
                Helper.m_RemoteControlRequestCompleteDelegate = RemoteControlRequestCompleteDelegate;
                m_aEventSinkHelpers.Add(Helper);
                
            }
		
        }

        /// <summary>
        /// Removes the implementor of RemoteControlRequestComplete associated with the sink interface IDispatch.
        /// Based on the stored cookie, advisory connection between the IConnectionPoint managed object
        /// and the new event sink implemention is broken.
        /// </summary>
        /// <param name="RemoteControlRequestCompleteDelegate">
        /// Instance of the implementor of event handler that has to be removed
        /// </param>
        public void remove_RemoteControlRequestComplete(_ISAFRemoteDesktopClientEvents_RemoteControlRequestCompleteEventHandler RemoteControlRequestCompleteDelegate)
        {
            lock (this) 
            {
                if (m_ConnectionPoint == null || RemoteControlRequestCompleteDelegate == null)
                    return;

                int index = 0;
                int count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
			
                while (index < count) 
                {
                    _ISAFRemoteDesktopClientEvents_SinkHelper sinkhelper = (_ISAFRemoteDesktopClientEvents_SinkHelper)m_aEventSinkHelpers[index];
                    // Only helpers whose RemoteControlRequestComplete field is set can match. Of
                    // those, the first equal delegate is removed.
                    if (sinkhelper.m_RemoteControlRequestCompleteDelegate != null && sinkhelper.m_RemoteControlRequestCompleteDelegate.Equals(RemoteControlRequestCompleteDelegate)) 
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(sinkhelper.m_dwCookie);

                        // 1 is the size before removal, so this frees the connection point only
                        // when no helper of any event kind remains.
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
        /// Associates the given implementor of Disconnected and the sink interface IDispatch with a cookie.
        /// The cookie is maintained in the helper class that is stored to maintain relationship between each
        /// sink and the cookie.
        /// The Disconnected delegate that is added to the invocation list ensures that 
        /// the Event_Disconnected method of new sink gets called everytime a Disconnected event happens.
        /// </summary>
        /// <param name="DisconnectedDelegate">
        /// Instance of the event source that will implement Event_Disconnected method.
        /// </param>
        public void add_Disconnected(_ISAFRemoteDesktopClientEvents_DisconnectedEventHandler DisconnectedDelegate)
        {
            // Same scheme as BeginConnect: one advised sink per added delegate, all in the shared
            // list.
            lock (this) 
            {
                if (m_ConnectionPoint == null) 
                {
                    Init();
                }

                // Wrap an object around sink and the Disconnected method that needs to be
                // called to fire the Disconnected event
                _ISAFRemoteDesktopClientEvents_SinkHelper Helper = new _ISAFRemoteDesktopClientEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(Helper, out cookie);
                Helper.m_dwCookie = cookie;
                Helper.m_DisconnectedDelegate = DisconnectedDelegate;
                m_aEventSinkHelpers.Add(Helper);
                
            }
		
        }

        /// <summary>
        /// Removes the implementor of Disconnected associated with the sink interface IDispatch.
        /// Based on the stored cookie, advisory connection between the IConnectionPoint managed object
        /// and the new event sink implemention is broken.
        /// </summary>
        /// <param name="DisconnectedDelegate">
        /// Instance of the implementor of event handler that has to be removed
        /// </param>
        public void remove_Disconnected(_ISAFRemoteDesktopClientEvents_DisconnectedEventHandler DisconnectedDelegate)
        {
            lock (this) 
            {
                if (m_ConnectionPoint == null || DisconnectedDelegate == null)
                    return;

                int index = 0;
                int count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
			
                while (index < count) 
                {
                    _ISAFRemoteDesktopClientEvents_SinkHelper sinkhelper = (_ISAFRemoteDesktopClientEvents_SinkHelper)m_aEventSinkHelpers[index];
                    if (sinkhelper.m_DisconnectedDelegate != null && sinkhelper.m_DisconnectedDelegate.Equals(DisconnectedDelegate)) 
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(sinkhelper.m_dwCookie);

                        // 1 is the size before removal, so this frees the connection point only
                        // when no helper of any event kind remains.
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
        /// Associates the given implementor of Connected and the sink interface IDispatch with a cookie.
        /// The cookie is maintained in the helper class that is stored to maintain relationship between each
        /// sink and the cookie.
        /// The Connected delegate that is added to the invocation list ensures that 
        /// the Event_Connected method of new sink gets called everytime a Connected event happens.
        /// </summary>
        /// <param name="ConnectedDelegate">
        /// Instance of the event source that will implement Event_Connected method.
        /// </param>
        public void add_Connected(_ISAFRemoteDesktopClientEvents_ConnectedEventHandler ConnectedDelegate)
        {
            // Same scheme as BeginConnect: one advised sink per added delegate, all in the shared
            // list.
            lock (this) 
            {
                if (m_ConnectionPoint == null) 
                {
                    Init();
                }

                // Wrap an object around sink and the Connected method that needs to be
                // called to fire the Connected event
                _ISAFRemoteDesktopClientEvents_SinkHelper Helper = new _ISAFRemoteDesktopClientEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(Helper, out cookie);
                Helper.m_dwCookie = cookie;
                Helper.m_ConnectedDelegate = ConnectedDelegate;
                m_aEventSinkHelpers.Add(Helper);
                
            }
		
        }

        /// <summary>
        /// Removes the implementor of Connected associated with the sink interface IDispatch.
        /// Based on the stored cookie, advisory connection between the IConnectionPoint managed object
        /// and the new event sink implemention is broken.
        /// </summary>
        /// <param name="ConnectedDelegate">
        /// Instance of the implementor of event handler that has to be removed
        /// </param>
        public void remove_Connected(_ISAFRemoteDesktopClientEvents_ConnectedEventHandler ConnectedDelegate)
        {
            lock (this) 
            {
                if (m_ConnectionPoint == null || ConnectedDelegate == null)
                    return;

                int index = 0;
                int count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
			
                while (index < count) 
                {
                    _ISAFRemoteDesktopClientEvents_SinkHelper sinkhelper = (_ISAFRemoteDesktopClientEvents_SinkHelper)m_aEventSinkHelpers[index];
                    if (sinkhelper.m_ConnectedDelegate != null && sinkhelper.m_ConnectedDelegate.Equals(ConnectedDelegate)) 
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(sinkhelper.m_dwCookie);

                        // 1 is the size before removal, so this frees the connection point only
                        // when no helper of any event kind remains.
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
        /// This only casts the source object; the cast throws InvalidCastException if the object
        /// lacks the container interface. No connection point is looked up until the first add.
        /// </summary>
        public _ISAFRemoteDesktopClientEvents_EventProvider(object ConnectionPointContainer)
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
                    foreach (_ISAFRemoteDesktopClientEvents_SinkHelper sinkhelper in m_aEventSinkHelpers)
                    {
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
