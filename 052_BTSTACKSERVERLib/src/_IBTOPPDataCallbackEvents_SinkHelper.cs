namespace BTSTACKSERVERLib {
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    ///Supporting class for the _IBTOPPDataCallbackEvents event. 
    ///</summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(ClassInterfaceType.None)]
    public sealed class _IBTOPPDataCallbackEvents_SinkHelper : _IBTOPPDataCallbackEvents {
        
        /// <summary>
        ///<p>Class that handles event sink transition from COM to CLR. Each SinkHelper 
        // handles only a single connection point (and a single cookie). A multicast delegate is used
        // to call each of the actual event handlers.
        // </p>
        // <p>This class is not meant to be used directly.</p>
        // </summary>
        public _IBTOPPDataCallbackEvents_OnDataRequestEventHandler m_OnDataRequestDelegate;
        
        /// <summary>
        /// Cookie returned by Advise, which the event provider passes to Unadvise when this helper
        /// is removed.
        /// </summary>
        public int m_dwCookie;
        
        /// <summary>
        ///Handling of OnDataRequest() from IDL
        ///</summary>
        public void OnDataRequest(int lEvent, object pOPPObject, string pszFolder, int dwPathFlags) {
            // With no handler assigned, the event is ignored rather than raising an error back to
            // the COM caller.
            if ((m_OnDataRequestDelegate != null)) {
                m_OnDataRequestDelegate(lEvent, pOPPObject, pszFolder, dwPathFlags);
            }
        }
        
        /// <summary>
        ///<p>Do not create instances of SinkHelper directly.
        //// The EventProvider class handles this for you.</p>
        //// <p>Default constructor.</p>
        //// </summary>
        internal _IBTOPPDataCallbackEvents_SinkHelper() {
            // A cookie of 0 marks a helper that has not yet been advised.
            m_dwCookie = 0;
            m_OnDataRequestDelegate = null;
        }
    }
}
