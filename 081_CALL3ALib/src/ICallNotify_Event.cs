namespace CALL3ALib
{
    using System.Runtime.InteropServices;
    using System.Threading;

    // The coclass interface carries the Guid of its class's default interface, ICallBasic. The
    // code gives no Guid or members for ICallAttr.
    [ComImport, Guid("3CC36E4F-E683-11D1-B1FD-006097838405"), CoClass(typeof(CallAdapterClass))]
    public interface CallAdapter : ICallBasic, ICallNotify_Event
    {
    }

    public interface ICallAttr
    {
    }

    // The events the class raises through ICallNotify, bound by the runtime.
    public partial class CallAdapterClass
    {
        public virtual extern event ICallNotify_RemoteAlertingEventHandler RemoteAlerting;

        public virtual extern event ICallNotify_RemoteOperEventHandler RemoteOper;

        public virtual extern event ICallNotify_DTMFStringSentEventHandler DTMFStringSent;

        public virtual extern event ICallNotify_CallComingEventHandler CallComing;

        public virtual extern event ICallNotify_EstablishedEventHandler Established;

        public virtual extern event ICallNotify_ReleasedEventHandler Released;

        public virtual extern event ICallNotify_HeldEventHandler Held;

        public virtual extern event ICallNotify_RetrievedEventHandler Retrieved;

        public virtual extern event ICallNotify_SwappedEventHandler Swapped;

        public virtual extern event ICallNotify_JoinedEventHandler Joined;

        // Named apart from the class's Split method; C# lets a ComImport class bind neither an
        // explicit event nor two members of one name.
        public virtual extern event ICallNotify_SplitEventHandler ICallNotify_Event_Split;

        public virtual extern event ICallNotify_TransferredEventHandler Transferred;

        public virtual extern event ICallNotify_ModeSwitchedEventHandler ModeSwitched;

        public virtual extern event ICallNotify_HeadsetStatusChangedEventHandler HeadsetStatusChanged;

        public virtual extern event ICallNotify_SSNotifyEventHandler SSNotify;

        public virtual extern event ICallNotify_HSCSDServiceChangedEventHandler HSCSDServiceChanged;

        public virtual extern event ICallNotify_CreatingCallEventHandler CreatingCall;

        public virtual extern event ICallNotify_USSDStringReceivedEventHandler USSDStringReceived;
    }

    [ComEventInterface(typeof(ICallNotify), typeof(ICallNotify_EventProvider))]
    [ComVisible(false)]
    public interface ICallNotify_Event
    {
        event ICallNotify_RemoteAlertingEventHandler RemoteAlerting;

        event ICallNotify_RemoteOperEventHandler RemoteOper;

        event ICallNotify_DTMFStringSentEventHandler DTMFStringSent;

        event ICallNotify_CallComingEventHandler CallComing;

        event ICallNotify_EstablishedEventHandler Established;

        event ICallNotify_ReleasedEventHandler Released;

        event ICallNotify_HeldEventHandler Held;

        event ICallNotify_RetrievedEventHandler Retrieved;

        event ICallNotify_SwappedEventHandler Swapped;

        event ICallNotify_JoinedEventHandler Joined;

        event ICallNotify_SplitEventHandler ICallNotify_Event_Split;

        event ICallNotify_TransferredEventHandler Transferred;

        event ICallNotify_ModeSwitchedEventHandler ModeSwitched;

        event ICallNotify_HeadsetStatusChangedEventHandler HeadsetStatusChanged;

        event ICallNotify_SSNotifyEventHandler SSNotify;

        event ICallNotify_HSCSDServiceChangedEventHandler HSCSDServiceChanged;

        event ICallNotify_CreatingCallEventHandler CreatingCall;

        event ICallNotify_USSDStringReceivedEventHandler USSDStringReceived;
    }

    internal sealed partial class ICallNotify_EventProvider
    {
        event ICallNotify_RemoteAlertingEventHandler ICallNotify_Event.RemoteAlerting
        {
            add { this.add_RemoteAlerting(value); }
            remove { this.remove_RemoteAlerting(value); }
        }

        event ICallNotify_RemoteOperEventHandler ICallNotify_Event.RemoteOper
        {
            add { this.add_RemoteOper(value); }
            remove { this.remove_RemoteOper(value); }
        }

        event ICallNotify_DTMFStringSentEventHandler ICallNotify_Event.DTMFStringSent
        {
            add { this.add_DTMFStringSent(value); }
            remove { this.remove_DTMFStringSent(value); }
        }

        event ICallNotify_CallComingEventHandler ICallNotify_Event.CallComing
        {
            add { this.add_CallComing(value); }
            remove { this.remove_CallComing(value); }
        }

        event ICallNotify_EstablishedEventHandler ICallNotify_Event.Established
        {
            add { this.add_Established(value); }
            remove { this.remove_Established(value); }
        }

        event ICallNotify_ReleasedEventHandler ICallNotify_Event.Released
        {
            add { this.add_Released(value); }
            remove { this.remove_Released(value); }
        }

        event ICallNotify_HeldEventHandler ICallNotify_Event.Held
        {
            add { this.add_Held(value); }
            remove { this.remove_Held(value); }
        }

        event ICallNotify_RetrievedEventHandler ICallNotify_Event.Retrieved
        {
            add { this.add_Retrieved(value); }
            remove { this.remove_Retrieved(value); }
        }

        event ICallNotify_SwappedEventHandler ICallNotify_Event.Swapped
        {
            add { this.add_Swapped(value); }
            remove { this.remove_Swapped(value); }
        }

        event ICallNotify_JoinedEventHandler ICallNotify_Event.Joined
        {
            add { this.add_Joined(value); }
            remove { this.remove_Joined(value); }
        }

        event ICallNotify_SplitEventHandler ICallNotify_Event.ICallNotify_Event_Split
        {
            add { this.add_Split(value); }
            remove { this.remove_Split(value); }
        }

        event ICallNotify_TransferredEventHandler ICallNotify_Event.Transferred
        {
            add { this.add_Transferred(value); }
            remove { this.remove_Transferred(value); }
        }

        event ICallNotify_ModeSwitchedEventHandler ICallNotify_Event.ModeSwitched
        {
            add { this.add_ModeSwitched(value); }
            remove { this.remove_ModeSwitched(value); }
        }

        event ICallNotify_HeadsetStatusChangedEventHandler ICallNotify_Event.HeadsetStatusChanged
        {
            add { this.add_HeadsetStatusChanged(value); }
            remove { this.remove_HeadsetStatusChanged(value); }
        }

        event ICallNotify_SSNotifyEventHandler ICallNotify_Event.SSNotify
        {
            add { this.add_SSNotify(value); }
            remove { this.remove_SSNotify(value); }
        }

        event ICallNotify_HSCSDServiceChangedEventHandler ICallNotify_Event.HSCSDServiceChanged
        {
            add { this.add_HSCSDServiceChanged(value); }
            remove { this.remove_HSCSDServiceChanged(value); }
        }

        event ICallNotify_CreatingCallEventHandler ICallNotify_Event.CreatingCall
        {
            add { this.add_CreatingCall(value); }
            remove { this.remove_CreatingCall(value); }
        }

        event ICallNotify_USSDStringReceivedEventHandler ICallNotify_Event.USSDStringReceived
        {
            add { this.add_USSDStringReceived(value); }
            remove { this.remove_USSDStringReceived(value); }
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (ICallNotify_SinkHelper helper in this.m_aEventSinkHelpers)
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
