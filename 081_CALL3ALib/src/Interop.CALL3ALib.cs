namespace CALL3ALib {
    using System.Runtime.InteropServices;

    /// <summary>
    ///<para>    The ICallNotify_SinkHelper class is used to implement the ICallNotify event interface.  </para>
    /// </summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class ICallNotify_SinkHelper : ICallNotify {
        /// <summary>
        /// <para>To provide user defined event handling, subscribe a delegate to this event handler.</para>
        /// </summary>
        public ICallNotify_USSDStringReceivedEventHandler m_USSDStringReceivedDelegate = null;

        /// <summary>
        /// <para>To provide user defined event handling, subscribe a delegate to this event handler.</para>
        /// </summary>
        public ICallNotify_CreatingCallEventHandler m_CreatingCallDelegate = null;

        /// <summary>
        /// <para>To provide user defined event handling, subscribe a delegate to this event handler.</para>
        /// </summary>
        public ICallNotify_HSCSDServiceChangedEventHandler m_HSCSDServiceChangedDelegate = null;

        /// <summary>
        /// <para>To provide user defined event handling, subscribe a delegate to this event handler.</para>
        /// </summary>
        public ICallNotify_SSNotifyEventHandler m_SSNotifyDelegate = null;

        /// <summary>
        /// <para>To provide user defined event handling, subscribe a delegate to this event handler.</para>
        /// </summary>
        public ICallNotify_HeadsetStatusChangedEventHandler m_HeadsetStatusChangedDelegate = null;

        /// <summary>
        /// <para>To provide user defined event handling, subscribe a delegate to this event handler.</para>
        /// </summary>
        public ICallNotify_ModeSwitchedEventHandler m_ModeSwitchedDelegate = null;

        /// <summary>
        /// <para>To provide user defined event handling, subscribe a delegate to this event handler.</para>
        /// </summary>
        public ICallNotify_TransferredEventHandler m_TransferredDelegate = null;

        /// <summary>
        /// <para>To provide user defined event handling, subscribe a delegate to this event handler.</para>
        /// </summary>
        public ICallNotify_SplitEventHandler m_SplitDelegate = null;

        /// <summary>
        /// <para>To provide user defined event handling, subscribe a delegate to this event handler.</para>
        /// </summary>
        public ICallNotify_JoinedEventHandler m_JoinedDelegate = null;

        /// <summary>
        /// <para>To provide user defined event handling, subscribe a delegate to this event handler.</para>
        /// </summary>
        public ICallNotify_SwappedEventHandler m_SwappedDelegate = null;

        /// <summary>
        /// <para>To provide user defined event handling, subscribe a delegate to this event handler.</para>
        /// </summary>
        public ICallNotify_RetrievedEventHandler m_RetrievedDelegate = null;

        /// <summary>
        /// <para>To provide user defined event handling, subscribe a delegate to this event handler.</para>
        /// </summary>
        public ICallNotify_HeldEventHandler m_HeldDelegate = null;

        /// <summary>
        /// <para>To provide user defined event handling, subscribe a delegate to this event handler.</para>
        /// </summary>
        public ICallNotify_ReleasedEventHandler m_ReleasedDelegate = null;

        /// <summary>
        /// <para>To provide user defined event handling, subscribe a delegate to this event handler.</para>
        /// </summary>
        public ICallNotify_EstablishedEventHandler m_EstablishedDelegate = null;

        /// <summary>
        /// <para>To provide user defined event handling, subscribe a delegate to this event handler.</para>
        /// </summary>
        public ICallNotify_CallComingEventHandler m_CallComingDelegate = null;

        /// <summary>
        /// <para>To provide user defined event handling, subscribe a delegate to this event handler.</para>
        /// </summary>
        public ICallNotify_DTMFStringSentEventHandler m_DTMFStringSentDelegate = null;

        /// <summary>
        /// <para>To provide user defined event handling, subscribe a delegate to this event handler.</para>
        /// </summary>
        public ICallNotify_RemoteOperEventHandler m_RemoteOperDelegate = null;

        /// <summary>
        /// <para>To provide user defined event handling, subscribe a delegate to this event handler.</para>
        /// </summary>
        public ICallNotify_RemoteAlertingEventHandler m_RemoteAlertingDelegate = null;

        /// <summary>
        ///<para>    The cookie used to identify this instance when using the IConnectionPoint interface to unadvise this object later.  </para>
        /// </summary>
        public int m_dwCookie = 0;

        /// <summary>
        /// Every notification method follows one pattern: it forwards its arguments unchanged to
        /// one public delegate field, and if that field is null the notification is dropped without
        /// error, so unsubscribed events cost nothing.
        /// </summary>
        public void USSDStringReceived(string a) {
            // Each delegate field is read once for the null test and again for the call; if
            // another thread sets the field to null between the two reads, the call throws a
            // NullReferenceException back into the component.
            if ((m_USSDStringReceivedDelegate != null)) {
                // Any exception a handler throws is not caught here, so it passes back across the
                // interop boundary to the component that raised the notification.
                m_USSDStringReceivedDelegate(a);
                // The return ends the method only when a handler ran; with no handler the method
                // simply falls through, so both paths leave the same way.
                return;
            }
        }
        
        public void CreatingCall(ICallAttr a) {
            if ((m_CreatingCallDelegate != null)) {
                m_CreatingCallDelegate(a);
                return;
            }
        }
        
        public void HSCSDServiceChanged(int a, int  b, int  c) {
            if ((m_HSCSDServiceChangedDelegate != null)) {
                m_HSCSDServiceChangedDelegate(a, b, c);
                return;
            }
        }
        
        /// <summary>
        /// All thirteen arguments reach the handler in the same order they arrive, so any change to
        /// the handler's parameter list must keep that order.
        /// </summary>
        public void SSNotify(int a, MPAPI3_SERVICE_CODE  b, int  c, int  d, int  e, int  f, int  g, int  h, int  i, int  j, int  k, int  l, string m) {
            if ((m_SSNotifyDelegate != null)) {
                m_SSNotifyDelegate(a, b, c, d, e, f, g, h, i, j, k, l, m);
                return;
            }
        }
        
        public void HeadsetStatusChanged(int a) {
            if ((m_HeadsetStatusChangedDelegate != null)) {
                m_HeadsetStatusChangedDelegate(a);
                return;
            }
        }
        
        public void ModeSwitched(ICallAttr a) {
            if ((m_ModeSwitchedDelegate != null)) {
                m_ModeSwitchedDelegate(a);
                return;
            }
        }
        
        /// <summary>
        /// Transferred, DTMFStringSent and RemoteOper carry no arguments, so a handler learns only
        /// that the event happened, not which call it concerns.
        /// </summary>
        public void Transferred() {
            if ((m_TransferredDelegate != null)) {
                m_TransferredDelegate();
                return;
            }
        }
        
        /// <summary>
        /// Split and Joined each pass two integers straight through; the helper does not check or
        /// change them.
        /// </summary>
        public void Split(int a, int  b) {
            if ((m_SplitDelegate != null)) {
                m_SplitDelegate(a, b);
                return;
            }
        }
        
        public void Joined(int a, int  b) {
            if ((m_JoinedDelegate != null)) {
                m_JoinedDelegate(a, b);
                return;
            }
        }
        
        public void Swapped(int a) {
            if ((m_SwappedDelegate != null)) {
                m_SwappedDelegate(a);
                return;
            }
        }
        
        public void Retrieved(ICallAttr a) {
            if ((m_RetrievedDelegate != null)) {
                m_RetrievedDelegate(a);
                return;
            }
        }
        
        public void Held(ICallAttr a) {
            if ((m_HeldDelegate != null)) {
                m_HeldDelegate(a);
                return;
            }
        }
        
        /// <summary>
        /// Released passes the call attributes along with an integer; the integer is handed on as
        /// received.
        /// </summary>
        public void Released(ICallAttr a, int  b) {
            if ((m_ReleasedDelegate != null)) {
                m_ReleasedDelegate(a, b);
                return;
            }
        }
        
        public void Established(ICallAttr a) {
            if ((m_EstablishedDelegate != null)) {
                m_EstablishedDelegate(a);
                return;
            }
        }
        
        public void CallComing(ICallAttr a) {
            if ((m_CallComingDelegate != null)) {
                m_CallComingDelegate(a);
                return;
            }
        }
        
        public void DTMFStringSent() {
            if ((m_DTMFStringSentDelegate != null)) {
                m_DTMFStringSentDelegate();
                return;
            }
        }
        
        public void RemoteOper() {
            if ((m_RemoteOperDelegate != null)) {
                m_RemoteOperDelegate();
                return;
            }
        }
        
        public void RemoteAlerting(ICallAttr a) {
            if ((m_RemoteAlertingDelegate != null)) {
                m_RemoteAlertingDelegate(a);
                return;
            }
        }
        
        /// <summary>
        /// Internal, so only code in this assembly can create a sink; it must then be advised on
        /// the component's connection point, and m_dwCookie must hold the cookie that call returns
        /// so the same connection can be unadvised later.
        /// </summary>
        internal ICallNotify_SinkHelper() {
            // Zero marks a sink that has not been advised yet; it stays zero until the advise call
            // stores the cookie it returns.
            m_dwCookie = 0;
            // The fields already default to null where they are declared, so these assignments
            // repeat that state; after construction every notification is dropped until a handler
            // is assigned.
            m_USSDStringReceivedDelegate = null;
            m_CreatingCallDelegate = null;
            m_HSCSDServiceChangedDelegate = null;
            m_SSNotifyDelegate = null;
            m_HeadsetStatusChangedDelegate = null;
            m_ModeSwitchedDelegate = null;
            m_TransferredDelegate = null;
            m_SplitDelegate = null;
            m_JoinedDelegate = null;
            m_SwappedDelegate = null;
            m_RetrievedDelegate = null;
            m_HeldDelegate = null;
            m_ReleasedDelegate = null;
            m_EstablishedDelegate = null;
            m_CallComingDelegate = null;
            m_DTMFStringSentDelegate = null;
            m_RemoteOperDelegate = null;
            m_RemoteAlertingDelegate = null;
        }
    }
}
