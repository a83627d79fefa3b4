namespace DBNamespaceLib
{
    using System;
    using System.Runtime.InteropServices;
    using System.Threading;

    // The Guid is the one that IDBNamespaceEvents_EventProvider asks for; the code gives no
    // DispIds for the methods.
    [ComImport]
    [Guid("CFC2CAA2-DC5D-11D0-ADAD-00A0C90F5739")]
    public interface IDBNamespaceEvents
    {
        void OnObjectPropertiesChanged(object obj, System.Int32 objectType, System.String name, System.String path);

        void OnObjectRenamed(object obj, System.Int32 objectType, System.String OldName, System.String NewName, System.String path);

        void OnObjectRemoved(object obj, System.Int32 objectType, System.String name, System.String path);

        void OnObjectAdded(object obj, System.Int32 objectType, System.String name, System.String path);

        void EndNotificationProcess();

        void BeginNotificationProcess();
    }

    public delegate void IDBNamespaceEvents_OnObjectPropertiesChangedEventHandler(object obj, System.Int32 objectType, System.String name, System.String path);

    public delegate void IDBNamespaceEvents_OnObjectRenamedEventHandler(object obj, System.Int32 objectType, System.String OldName, System.String NewName, System.String path);

    public delegate void IDBNamespaceEvents_OnObjectRemovedEventHandler(object obj, System.Int32 objectType, System.String name, System.String path);

    public delegate void IDBNamespaceEvents_OnObjectAddedEventHandler(object obj, System.Int32 objectType, System.String name, System.String path);

    public delegate void IDBNamespaceEvents_EndNotificationProcessEventHandler();

    public delegate void IDBNamespaceEvents_BeginNotificationProcessEventHandler();

    [ComEventInterface(typeof(IDBNamespaceEvents), typeof(IDBNamespaceEvents_EventProvider))]
    [ComVisible(false)]
    public interface IDBNamespaceEvents_Event
    {
        event IDBNamespaceEvents_OnObjectPropertiesChangedEventHandler OnObjectPropertiesChanged;

        event IDBNamespaceEvents_OnObjectRenamedEventHandler OnObjectRenamed;

        event IDBNamespaceEvents_OnObjectRemovedEventHandler OnObjectRemoved;

        event IDBNamespaceEvents_OnObjectAddedEventHandler OnObjectAdded;

        event IDBNamespaceEvents_EndNotificationProcessEventHandler EndNotificationProcess;

        event IDBNamespaceEvents_BeginNotificationProcessEventHandler BeginNotificationProcess;
    }

    internal sealed partial class IDBNamespaceEvents_EventProvider
    {
        event IDBNamespaceEvents_OnObjectPropertiesChangedEventHandler IDBNamespaceEvents_Event.OnObjectPropertiesChanged
        {
            add { this.add_OnObjectPropertiesChanged(value); }
            remove { this.remove_OnObjectPropertiesChanged(value); }
        }

        event IDBNamespaceEvents_OnObjectRenamedEventHandler IDBNamespaceEvents_Event.OnObjectRenamed
        {
            add { this.add_OnObjectRenamed(value); }
            remove { this.remove_OnObjectRenamed(value); }
        }

        event IDBNamespaceEvents_OnObjectRemovedEventHandler IDBNamespaceEvents_Event.OnObjectRemoved
        {
            add { this.add_OnObjectRemoved(value); }
            remove { this.remove_OnObjectRemoved(value); }
        }

        event IDBNamespaceEvents_OnObjectAddedEventHandler IDBNamespaceEvents_Event.OnObjectAdded
        {
            add { this.add_OnObjectAdded(value); }
            remove { this.remove_OnObjectAdded(value); }
        }

        event IDBNamespaceEvents_EndNotificationProcessEventHandler IDBNamespaceEvents_Event.EndNotificationProcess
        {
            add { this.add_EndNotificationProcess(value); }
            remove { this.remove_EndNotificationProcess(value); }
        }

        event IDBNamespaceEvents_BeginNotificationProcessEventHandler IDBNamespaceEvents_Event.BeginNotificationProcess
        {
            add { this.add_BeginNotificationProcess(value); }
            remove { this.remove_BeginNotificationProcess(value); }
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (IDBNamespaceEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (System.Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }
}
