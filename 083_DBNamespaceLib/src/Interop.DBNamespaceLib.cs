/*
 * Bridges COM connection-point events to .NET delegates. The provider keeps the connection-point
 * container passed to its constructor. The first add of any handler runs Init, which finds the
 * event connection point and creates the sink list. Each add creates a new sink helper, advises it
 * to the source, stores the handler in one delegate slot and appends it to the list. The source
 * then calls the sink's interface methods, which forward to that slot when it is set. Each remove
 * unadvises the first sink whose slot matches; when the list empties, it releases the connection
 * point so a later add runs Init again.
 */
namespace DBNamespaceLib
{


    /// <summary>
    /// ClassInterfaceType.None keeps COM from generating a class interface, so the source reaches
    /// the sink only through the IDBNamespaceEvents methods it implements.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(
    System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class IDBNamespaceEvents_SinkHelper : IDBNamespaceEvents
    {

        /// <summary>
        /// Each sink has at most one of these six slots set, by the add method that created it. The
        /// source calls every method on every advised sink, so a sink created for renames still
        /// receives added, removed and other calls and ignores them because those slots are null.
        /// </summary>
        public IDBNamespaceEvents_OnObjectPropertiesChangedEventHandler m_OnObjectPropertiesChangedDelegate;
        public IDBNamespaceEvents_OnObjectRenamedEventHandler m_OnObjectRenamedDelegate;
        public IDBNamespaceEvents_OnObjectRemovedEventHandler m_OnObjectRemovedDelegate;
        public IDBNamespaceEvents_OnObjectAddedEventHandler m_OnObjectAddedDelegate;
        public IDBNamespaceEvents_EndNotificationProcessEventHandler m_EndNotificationProcessDelegate;
        public IDBNamespaceEvents_BeginNotificationProcessEventHandler m_BeginNotificationProcessDelegate;

        /// <summary>
        /// Cookie returned by Advise when this sink was connected; the matching remove method
        /// passes it to Unadvise to disconnect exactly this sink. It stays 0 until an add method
        /// assigns it.
        /// </summary>
        public int m_dwCookie;


        /// <summary>
        /// Called by the event source; hands the object, its type code, name and path straight to
        /// the stored delegate, or does nothing when this sink was created for another event.
        /// </summary>
        public void OnObjectPropertiesChanged(object obj, System.Int32 objectType, System.String name, System.String path)
        {

            if (m_OnObjectPropertiesChangedDelegate != null)
            {
                m_OnObjectPropertiesChangedDelegate(obj, objectType, name, path);

                return;

            }

        }



        /// <summary>
        /// Forwards both the old and the new name together with the path, so the handler sees the
        /// rename in one call.
        /// </summary>
        public void OnObjectRenamed(object obj, System.Int32 objectType, System.String OldName, System.String NewName, System.String path)
        {

            if (m_OnObjectRenamedDelegate != null)
            {
                m_OnObjectRenamedDelegate(obj, objectType, OldName, NewName, path);

                return;

            }

        }



        /// <summary>
        /// Same forwarding as the other object notifications; a null slot means this sink belongs
        /// to another event and the call is dropped.
        /// </summary>
        public void OnObjectRemoved(object obj, System.Int32 objectType, System.String name, System.String path)
        {

            if (m_OnObjectRemovedDelegate != null)
            {
                m_OnObjectRemovedDelegate(obj, objectType, name, path);

                return;

            }

        }



        /// <summary>
        /// Forwards the added object's details to the stored delegate when one is set.
        /// </summary>
        public void OnObjectAdded(object obj, System.Int32 objectType, System.String name, System.String path)
        {

            if (m_OnObjectAddedDelegate != null)
            {
                m_OnObjectAddedDelegate(obj, objectType, name, path);

                return;

            }

        }



        /// <summary>
        /// Takes no arguments; it only forwards the signal to the stored delegate when one is set.
        /// </summary>
        public void EndNotificationProcess()
        {

            if (m_EndNotificationProcessDelegate != null)
            {
                m_EndNotificationProcessDelegate();

                return;

            }

        }



        /// <summary>
        /// Parameterless counterpart of EndNotificationProcess, forwarded the same way.
        /// </summary>
        public void BeginNotificationProcess()
        {

            if (m_BeginNotificationProcessDelegate != null)
            {
                m_BeginNotificationProcessDelegate();

                return;

            }

        }



        /// <summary>
        /// Internal, so only the provider in this assembly creates sinks; a fresh sink has cookie 0
        /// and every slot null, and it forwards nothing until an add method fills one slot.
        /// </summary>
        internal
        IDBNamespaceEvents_SinkHelper()
        {
            m_dwCookie = 0;
            m_OnObjectPropertiesChangedDelegate = null;
            m_OnObjectRenamedDelegate = null;
            m_OnObjectRemovedDelegate = null;
            m_OnObjectAddedDelegate = null;
            m_EndNotificationProcessDelegate = null;
            m_BeginNotificationProcessDelegate = null;
        }
    }

    // Helper class containing Add and Remove event methods !!!


    internal sealed partial class IDBNamespaceEvents_EventProvider : IDBNamespaceEvents_Event, System.IDisposable
    {

        /// <summary>
        /// Supplied by the constructor and used only by Init to look up the connection point.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Holds the sinks that are currently advised, in the order they were added. It is null
        /// before the first add and again after the last sink is removed.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// Null means not yet set up or already released; every add method tests it to decide
        /// whether Init must run first.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// Runs under the caller's lock and only while m_ConnectionPoint is null. It builds the
        /// event interface GUID from the byte table, asks the container for the matching connection
        /// point and starts an empty sink list.
        /// </summary>
        private void Init()
        {

            System.Guid tmp_guid = new System.Guid(new byte[] {
				0xa2,
				0xca,
				0xc2,
				0xcf,
				0x5d,
				0xdc,
				0xd0,
				0x11,
				0xad,
				0xad,
				0x0,
				0xa0,
				0xc9,
				0xf,
				0x57,
				0x39
			});

            System.Runtime.InteropServices.UCOMIConnectionPoint tmp_connectionpoint;
            // If the lookup throws, m_ConnectionPoint stays null and no list is created, so the
            // next add attempts Init again.
            m_ConnectionPointContainer.FindConnectionPoint(ref tmp_guid, out tmp_connectionpoint);
            m_ConnectionPoint = tmp_connectionpoint;
            m_aEventSinkHelpers = new System.Collections.ArrayList();

        }



        /// <summary>
        /// The lock on this object serialises every add and remove. Each call makes a new sink,
        /// even for a delegate added before, so adding the same handler twice advises two sinks and
        /// it runs twice per event until it is removed twice.
        /// </summary>
        public void add_OnObjectPropertiesChanged(IDBNamespaceEvents_OnObjectPropertiesChangedEventHandler value)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null)
                    Init();

                IDBNamespaceEvents_SinkHelper eventSink = new IDBNamespaceEvents_SinkHelper();
                int cookie;
                // Advise connects the sink to the source and returns the cookie needed later to
                // disconnect it.
                m_ConnectionPoint.Advise(eventSink, out cookie);
                eventSink.m_dwCookie = cookie;
                eventSink.m_OnObjectPropertiesChangedDelegate = value;
                // The sink is appended only after Advise returns, so a throwing Advise leaves no
                // list entry.
                m_aEventSinkHelpers.Add(eventSink);
            }

        }



        /// <summary>
        /// Scans from the front and handles only the first sink whose property-changed slot equals
        /// the handler by delegate equality. If nothing matches or the list is null, count is 0 or
        /// the loop finds nothing, and the call returns quietly.
        /// </summary>
        public void remove_OnObjectPropertiesChanged(IDBNamespaceEvents_OnObjectPropertiesChangedEventHandler value)
        {
            lock (this)
            {
                //loop over all the registered event sink helpers..
                int count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                // For example, with three sinks and the match at index 1, that sink is removed and
                // unadvised; count was 3, so the connection point stays.
                for (int i = 0; i < count; i++)
                {

                    IDBNamespaceEvents_SinkHelper tmpEventSinkHelper = (IDBNamespaceEvents_SinkHelper)m_aEventSinkHelpers[i];
                    if (tmpEventSinkHelper.m_OnObjectPropertiesChangedDelegate != null && tmpEventSinkHelper.m_OnObjectPropertiesChangedDelegate.Equals(value))
                    {

                        //found the helper, remove it from the list..
                        m_aEventSinkHelpers.RemoveAt(i);

                        //now unadvise from the source..
                        m_ConnectionPoint.Unadvise(tmpEventSinkHelper.m_dwCookie);

                        //if no more helpers then release the connection point as well..
                        if (count <= 1)
                        {

                            // Count holds the list size before the removal, so a value of 1 means
                            // the removed sink was the last one. The connection point is then
                            // released and both fields are cleared, which makes the next add call
                            // Init again.
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;

                        }

                        // Returning right after the removal stops the loop before it can read
                        // indexes that RemoveAt shifted, past the stale count.
                        return;

                    }

                }

            }

        }



        /// <summary>
        /// Same pattern as the property-changed add; only the rename slot of the new sink is
        /// filled.
        /// </summary>
        public void add_OnObjectRenamed(IDBNamespaceEvents_OnObjectRenamedEventHandler value)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null)
                    Init();

                IDBNamespaceEvents_SinkHelper eventSink = new IDBNamespaceEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(eventSink, out cookie);
                eventSink.m_dwCookie = cookie;
                eventSink.m_OnObjectRenamedDelegate = value;
                m_aEventSinkHelpers.Add(eventSink);
            }

        }



        /// <summary>
        /// Matches on the rename slot only, so a delegate registered for another event is never
        /// removed here.
        /// </summary>
        public void remove_OnObjectRenamed(IDBNamespaceEvents_OnObjectRenamedEventHandler value)
        {
            lock (this)
            {
                //loop over all the registered event sink helpers..
                int count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < count; i++)
                {

                    IDBNamespaceEvents_SinkHelper tmpEventSinkHelper = (IDBNamespaceEvents_SinkHelper)m_aEventSinkHelpers[i];
                    // Equals on delegates compares target and method, so a new delegate built from
                    // the same method and object still matches.
                    if (tmpEventSinkHelper.m_OnObjectRenamedDelegate != null && tmpEventSinkHelper.m_OnObjectRenamedDelegate.Equals(value))
                    {

                        //found the helper, remove it from the list..
                        m_aEventSinkHelpers.RemoveAt(i);

                        //now unadvise from the source..
                        m_ConnectionPoint.Unadvise(tmpEventSinkHelper.m_dwCookie);

                        //if no more helpers then release the connection point as well..
                        if (count <= 1)
                        {

                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;

                        }

                        return;

                    }

                }

            }

        }



        /// <summary>
        /// Adds a sink whose only set slot is the removed-object handler; the first add of any kind
        /// shares the same connection point.
        /// </summary>
        public void add_OnObjectRemoved(IDBNamespaceEvents_OnObjectRemovedEventHandler value)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null)
                    Init();

                IDBNamespaceEvents_SinkHelper eventSink = new IDBNamespaceEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(eventSink, out cookie);
                eventSink.m_dwCookie = cookie;
                eventSink.m_OnObjectRemovedDelegate = value;
                m_aEventSinkHelpers.Add(eventSink);
            }

        }



        /// <summary>
        /// Removes one registration of the handler from the removed-object slot, releasing the
        /// connection point when it was the last sink of any kind.
        /// </summary>
        public void remove_OnObjectRemoved(IDBNamespaceEvents_OnObjectRemovedEventHandler value)
        {
            lock (this)
            {
                //loop over all the registered event sink helpers..
                int count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < count; i++)
                {

                    IDBNamespaceEvents_SinkHelper tmpEventSinkHelper = (IDBNamespaceEvents_SinkHelper)m_aEventSinkHelpers[i];
                    if (tmpEventSinkHelper.m_OnObjectRemovedDelegate != null && tmpEventSinkHelper.m_OnObjectRemovedDelegate.Equals(value))
                    {

                        //found the helper, remove it from the list..
                        m_aEventSinkHelpers.RemoveAt(i);

                        //now unadvise from the source..
                        m_ConnectionPoint.Unadvise(tmpEventSinkHelper.m_dwCookie);

                        //if no more helpers then release the connection point as well..
                        if (count <= 1)
                        {

                            // Reached only when this sink was the final entry, whichever event the
                            // other removed sinks served.
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;

                        }

                        return;

                    }

                }

            }

        }



        /// <summary>
        /// Each added-object handler gets its own sink and cookie, just like the other events.
        /// </summary>
        public void add_OnObjectAdded(IDBNamespaceEvents_OnObjectAddedEventHandler value)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null)
                    Init();

                IDBNamespaceEvents_SinkHelper eventSink = new IDBNamespaceEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(eventSink, out cookie);
                eventSink.m_dwCookie = cookie;
                eventSink.m_OnObjectAddedDelegate = value;
                m_aEventSinkHelpers.Add(eventSink);
            }

        }



        /// <summary>
        /// Same scan as the other remove methods, keyed on the added-object slot.
        /// </summary>
        public void remove_OnObjectAdded(IDBNamespaceEvents_OnObjectAddedEventHandler value)
        {
            lock (this)
            {
                //loop over all the registered event sink helpers..
                int count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < count; i++)
                {

                    IDBNamespaceEvents_SinkHelper tmpEventSinkHelper = (IDBNamespaceEvents_SinkHelper)m_aEventSinkHelpers[i];
                    if (tmpEventSinkHelper.m_OnObjectAddedDelegate != null && tmpEventSinkHelper.m_OnObjectAddedDelegate.Equals(value))
                    {

                        //found the helper, remove it from the list..
                        m_aEventSinkHelpers.RemoveAt(i);

                        //now unadvise from the source..
                        m_ConnectionPoint.Unadvise(tmpEventSinkHelper.m_dwCookie);

                        //if no more helpers then release the connection point as well..
                        if (count <= 1)
                        {

                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;

                        }

                        return;

                    }

                }

            }

        }



        /// <summary>
        /// Registers a parameterless end-of-batch handler through its own advised sink.
        /// </summary>
        public void add_EndNotificationProcess(IDBNamespaceEvents_EndNotificationProcessEventHandler value)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null)
                    Init();

                IDBNamespaceEvents_SinkHelper eventSink = new IDBNamespaceEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(eventSink, out cookie);
                eventSink.m_dwCookie = cookie;
                eventSink.m_EndNotificationProcessDelegate = value;
                m_aEventSinkHelpers.Add(eventSink);
            }

        }



        /// <summary>
        /// Only the first matching end-of-batch sink is disconnected per call.
        /// </summary>
        public void remove_EndNotificationProcess(IDBNamespaceEvents_EndNotificationProcessEventHandler value)
        {
            lock (this)
            {
                //loop over all the registered event sink helpers..
                int count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < count; i++)
                {

                    IDBNamespaceEvents_SinkHelper tmpEventSinkHelper = (IDBNamespaceEvents_SinkHelper)m_aEventSinkHelpers[i];
                    if (tmpEventSinkHelper.m_EndNotificationProcessDelegate != null && tmpEventSinkHelper.m_EndNotificationProcessDelegate.Equals(value))
                    {

                        //found the helper, remove it from the list..
                        m_aEventSinkHelpers.RemoveAt(i);

                        //now unadvise from the source..
                        m_ConnectionPoint.Unadvise(tmpEventSinkHelper.m_dwCookie);

                        //if no more helpers then release the connection point as well..
                        if (count <= 1)
                        {

                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;

                        }

                        return;

                    }

                }

            }

        }



        /// <summary>
        /// Registers a parameterless begin-of-batch handler through its own advised sink.
        /// </summary>
        public void add_BeginNotificationProcess(IDBNamespaceEvents_BeginNotificationProcessEventHandler value)
        {
            lock (this)
            {
                if (m_ConnectionPoint == null)
                    Init();

                IDBNamespaceEvents_SinkHelper eventSink = new IDBNamespaceEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(eventSink, out cookie);
                eventSink.m_dwCookie = cookie;
                eventSink.m_BeginNotificationProcessDelegate = value;
                m_aEventSinkHelpers.Add(eventSink);
            }

        }



        /// <summary>
        /// Final remove method; it follows the same count, unadvise and release steps as the
        /// others.
        /// </summary>
        public void remove_BeginNotificationProcess(IDBNamespaceEvents_BeginNotificationProcessEventHandler value)
        {
            lock (this)
            {
                //loop over all the registered event sink helpers..
                int count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < count; i++)
                {

                    IDBNamespaceEvents_SinkHelper tmpEventSinkHelper = (IDBNamespaceEvents_SinkHelper)m_aEventSinkHelpers[i];
                    if (tmpEventSinkHelper.m_BeginNotificationProcessDelegate != null && tmpEventSinkHelper.m_BeginNotificationProcessDelegate.Equals(value))
                    {

                        //found the helper, remove it from the list..
                        m_aEventSinkHelpers.RemoveAt(i);

                        //now unadvise from the source..
                        m_ConnectionPoint.Unadvise(tmpEventSinkHelper.m_dwCookie);

                        //if no more helpers then release the connection point as well..
                        if (count <= 1)
                        {

                            // After this, m_aEventSinkHelpers is null, so a later remove of any
                            // kind sees count 0 and does nothing.
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;

                        }

                        return;

                    }

                }

            }

        }



        /// <summary>
        /// Only stores the container; the connection point is not looked up until the first handler
        /// is added. An object that does not implement the container interface makes the cast throw
        /// InvalidCastException here.
        /// </summary>
        public
        IDBNamespaceEvents_EventProvider(object objA)
        {
            m_ConnectionPointContainer = (System.Runtime.InteropServices.UCOMIConnectionPointContainer)objA;
        }



        /// <summary>
        /// Runs the Finalize cleanup directly, then SuppressFinalize tells the garbage collector
        /// not to run the finalizer again for this object.
        /// </summary>
        public void Dispose()
        {
            Finalize();
            System.GC.SuppressFinalize(this);
        }
    }
}
