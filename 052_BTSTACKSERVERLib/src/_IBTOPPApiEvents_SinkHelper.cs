namespace BTSTACKSERVERLib {
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    ///Supporting class for the _IBTOPPApiEvents event. 
    ///</summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(ClassInterfaceType.None)]
    public sealed class _IBTOPPApiEvents_SinkHelper : _IBTOPPApiEvents {
        
        /// <summary>
        ///<p>Class that handles event sink transition from COM to CLR. Each SinkHelper 
        // handles only a single connection point (and a single cookie). A multicast delegate is used
        // to call each of the actual event handlers.
        // </p>
        // <p>This class is not meant to be used directly.</p>
        // </summary>
        public _IBTOPPApiEvents_OnAbortEventHandler m_OnAbortDelegate;
        
        /// <summary>
        /// Each delegate field is invoked only from its matching interface method. Fields left null
        /// cause that event to be ignored.
        /// </summary>
        public _IBTOPPApiEvents_OnProgressEventHandler m_OnProgressDelegate;
        
        public _IBTOPPApiEvents_OnExchangeEventHandler m_OnExchangeDelegate;
        
        public _IBTOPPApiEvents_OnPushEventHandler m_OnPushDelegate;
        
        public _IBTOPPApiEvents_OnPullEventHandler m_OnPullDelegate;
        
        /// <summary>
        /// Cookie from Advise, which identifies this sink when it is unadvised.
        /// </summary>
        public int m_dwCookie;
        
        /// <summary>
        ///Handling of OnAbort() from IDL
        ///</summary>
        public void OnAbort(int lSessionId, int lEventCode) {
            // Events with no assigned handler are dropped silently.
            if ((m_OnAbortDelegate != null)) {
                m_OnAbortDelegate(lSessionId, lEventCode);
            }
        }
        
        /// <summary>
        ///Handling of OnProgress() from IDL
        ///</summary>
        public void OnProgress(int lSessionId, object pOPPOPObject, int lEventCode, string bstrInFilePath, int lLocalFileSize, int lTransferredFileSize, int lSessionDirection) {
            // All progress arguments are forwarded unchanged, in the same order the COM source
            // supplied them.
            if ((m_OnProgressDelegate != null)) {
                m_OnProgressDelegate(lSessionId, pOPPOPObject, lEventCode, bstrInFilePath, lLocalFileSize, lTransferredFileSize, lSessionDirection);
            }
        }
        
        /// <summary>
        ///Handling of OnExchange() from IDL
        ///</summary>
        public void OnExchange(int lSessionId, object pOPPOPObject, int lEventCode, string sFilePath, int lSessionDirection) {
            if ((m_OnExchangeDelegate != null)) {
                m_OnExchangeDelegate(lSessionId, pOPPOPObject, lEventCode, sFilePath, lSessionDirection);
            }
        }
        
        /// <summary>
        ///Handling of OnPush() from IDL
        ///</summary>
        public void OnPush(int lSessionId, object pOPPOPObject, int lEventCode, string sFilePath, int lSessionDirection) {
            if ((m_OnPushDelegate != null)) {
                m_OnPushDelegate(lSessionId, pOPPOPObject, lEventCode, sFilePath, lSessionDirection);
            }
        }
        
        /// <summary>
        ///Handling of OnPull() from IDL
        ///</summary>
        public void OnPull(int lSessionId, object pOPPOPObject, int lEventCode, string sFilePath, int lSessionDirection) {
            if ((m_OnPullDelegate != null)) {
                m_OnPullDelegate(lSessionId, pOPPOPObject, lEventCode, sFilePath, lSessionDirection);
            }
        }
        
        /// <summary>
        ///<p>Do not create instances of SinkHelper directly.
        //// The EventProvider class handles this for you.</p>
        //// <p>Default constructor.</p>
        //// </summary>
        internal _IBTOPPApiEvents_SinkHelper() {
            // A fresh helper has cookie 0 and no handlers, so it ignores every event until a
            // delegate is assigned.
            m_dwCookie = 0;
            m_OnAbortDelegate = null;
            m_OnProgressDelegate = null;
            m_OnExchangeDelegate = null;
            m_OnPushDelegate = null;
            m_OnPullDelegate = null;
        }
    }
}
