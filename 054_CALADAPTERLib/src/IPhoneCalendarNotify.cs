namespace CALADAPTERLib
{
    using System.Collections;
    using System.Runtime.InteropServices;
    using System.Threading;

    // The source interfaces' Guids are the ones their event providers ask the connection points
    // for; the code gives no parameters or DispIds for their events.
    [ComImport, Guid("844427AF-4642-11D1-B1FB-006097838410")]
    public interface IPhoneCalendarNotify
    {
        void PhoneAttached();

        void PhoneRemoved();
    }

    [ComImport, Guid("C10492AC-D3BE-4C97-A41F-5E890276EEC6")]
    public interface IPhoneCalendarNotify2
    {
        void CalendarAlarm();
    }

    public delegate void IPhoneCalendarNotify_PhoneAttachedEventHandler();

    public delegate void IPhoneCalendarNotify_PhoneRemovedEventHandler();

    public delegate void IPhoneCalendarNotify2_CalendarAlarmEventHandler();

    [ComEventInterface(typeof(IPhoneCalendarNotify), typeof(IPhoneCalendarNotify_EventProvider))]
    [ComVisible(false)]
    public interface IPhoneCalendarNotify_Event
    {
        event IPhoneCalendarNotify_PhoneAttachedEventHandler PhoneAttached;

        event IPhoneCalendarNotify_PhoneRemovedEventHandler PhoneRemoved;
    }

    [ComEventInterface(typeof(IPhoneCalendarNotify2), typeof(IPhoneCalendarNotify2_EventProvider))]
    [ComVisible(false)]
    public interface IPhoneCalendarNotify2_Event
    {
        event IPhoneCalendarNotify2_CalendarAlarmEventHandler CalendarAlarm;
    }

    [ClassInterface(ClassInterfaceType.None)]
    public sealed class IPhoneCalendarNotify_SinkHelper : IPhoneCalendarNotify
    {
        public int m_dwCookie;
        public IPhoneCalendarNotify_PhoneAttachedEventHandler m_PhoneAttachedDelegate;
        public IPhoneCalendarNotify_PhoneRemovedEventHandler m_PhoneRemovedDelegate;

        internal IPhoneCalendarNotify_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_PhoneAttachedDelegate = null;
            this.m_PhoneRemovedDelegate = null;
        }

        public void PhoneAttached()
        {
            if (this.m_PhoneAttachedDelegate != null)
            {
                this.m_PhoneAttachedDelegate();
            }
        }

        public void PhoneRemoved()
        {
            if (this.m_PhoneRemovedDelegate != null)
            {
                this.m_PhoneRemovedDelegate();
            }
        }
    }

    [ClassInterface(ClassInterfaceType.None)]
    public sealed class IPhoneCalendarNotify2_SinkHelper : IPhoneCalendarNotify2
    {
        public int m_dwCookie;
        public IPhoneCalendarNotify2_CalendarAlarmEventHandler m_CalendarAlarmDelegate;

        internal IPhoneCalendarNotify2_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_CalendarAlarmDelegate = null;
        }

        public void CalendarAlarm()
        {
            if (this.m_CalendarAlarmDelegate != null)
            {
                this.m_CalendarAlarmDelegate();
            }
        }
    }

    internal sealed partial class IPhoneCalendarNotify_EventProvider
    {
        event IPhoneCalendarNotify_PhoneAttachedEventHandler IPhoneCalendarNotify_Event.PhoneAttached
        {
            add { this.add_PhoneAttached(value); }
            remove { this.remove_PhoneAttached(value); }
        }

        event IPhoneCalendarNotify_PhoneRemovedEventHandler IPhoneCalendarNotify_Event.PhoneRemoved
        {
            add { this.add_PhoneRemoved(value); }
            remove { this.remove_PhoneRemoved(value); }
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (IPhoneCalendarNotify_SinkHelper helper in this.m_aEventSinkHelpers)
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

    internal sealed partial class IPhoneCalendarNotify2_EventProvider
    {
        event IPhoneCalendarNotify2_CalendarAlarmEventHandler IPhoneCalendarNotify2_Event.CalendarAlarm
        {
            add { this.add_CalendarAlarm(value); }
            remove { this.remove_CalendarAlarm(value); }
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (IPhoneCalendarNotify2_SinkHelper helper in this.m_aEventSinkHelpers)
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
