namespace PhonebookAdapterDS3
{
    using System.Runtime.InteropServices;

    // The coclass interface carries the Guid of its class's default interface, IPhonebook. The
    // code gives no Guid or members for ICallerGroup, ICallerGroup2, IContact and IContact2.
    [ComImport, Guid("FAB877D7-D79F-11D1-99A5-0060979AC1B6"), CoClass(typeof(PhonebookSuite3Class))]
    public interface PhonebookSuite3 : IPhonebook, IPhonebookNotify_Event
    {
    }

    public interface ICallerGroup
    {
    }

    public interface ICallerGroup2
    {
    }

    public interface IContact
    {
    }

    public interface IContact2
    {
    }

    // The events the class raises through IPhonebookNotify, bound by the runtime.
    public partial class PhonebookSuite3Class
    {
        public virtual extern event IPhonebookNotify_ContactAddedEventHandler ContactAdded;

        public virtual extern event IPhonebookNotify_ContactDeletedEventHandler ContactDeleted;

        public virtual extern event IPhonebookNotify_ContactModifiedEventHandler ContactModified;
    }

    [ComEventInterface(typeof(IPhonebookNotify), typeof(IPhonebookNotify_EventProvider))]
    [ComVisible(false)]
    public interface IPhonebookNotify_Event
    {
        event IPhonebookNotify_ContactAddedEventHandler ContactAdded;

        event IPhonebookNotify_ContactDeletedEventHandler ContactDeleted;

        event IPhonebookNotify_ContactModifiedEventHandler ContactModified;
    }

    [ClassInterface(ClassInterfaceType.None)]
    public sealed class IPhonebookNotify_SinkHelper : IPhonebookNotify
    {
        public int m_dwCookie;
        public IPhonebookNotify_ContactAddedEventHandler m_ContactAddedDelegate;
        public IPhonebookNotify_ContactDeletedEventHandler m_ContactDeletedDelegate;
        public IPhonebookNotify_ContactModifiedEventHandler m_ContactModifiedDelegate;

        internal IPhonebookNotify_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_ContactAddedDelegate = null;
            this.m_ContactDeletedDelegate = null;
            this.m_ContactModifiedDelegate = null;
        }

        public void ContactAdded(PhysicalMem PhysicalMemory, LogicalMem LogicalMemory, int Location)
        {
            if (this.m_ContactAddedDelegate != null)
            {
                this.m_ContactAddedDelegate(PhysicalMemory, LogicalMemory, Location);
            }
        }

        public void ContactDeleted(PhysicalMem PhysicalMemory, LogicalMem LogicalMemory, int Location)
        {
            if (this.m_ContactDeletedDelegate != null)
            {
                this.m_ContactDeletedDelegate(PhysicalMemory, LogicalMemory, Location);
            }
        }

        public void ContactModified(PhysicalMem PhysicalMemory, LogicalMem LogicalMemory, int Location)
        {
            if (this.m_ContactModifiedDelegate != null)
            {
                this.m_ContactModifiedDelegate(PhysicalMemory, LogicalMemory, Location);
            }
        }
    }

    internal sealed partial class IPhonebookNotify_EventProvider
    {
        event IPhonebookNotify_ContactAddedEventHandler IPhonebookNotify_Event.ContactAdded
        {
            add { this.add_ContactAdded(value); }
            remove { this.remove_ContactAdded(value); }
        }

        event IPhonebookNotify_ContactDeletedEventHandler IPhonebookNotify_Event.ContactDeleted
        {
            add { this.add_ContactDeleted(value); }
            remove { this.remove_ContactDeleted(value); }
        }

        event IPhonebookNotify_ContactModifiedEventHandler IPhonebookNotify_Event.ContactModified
        {
            add { this.add_ContactModified(value); }
            remove { this.remove_ContactModified(value); }
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void ReleaseConnections()
        {
            lock (this)
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (IPhonebookNotify_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                    this.m_ConnectionPoint = null;
                    this.m_aEventSinkHelpers = null;
                }
            }
        }
    }
}
