#pragma warning disable 1591

namespace BrasaTor
{
    /// <summary>
    /// DApplicationEvents_SinkHelper 
    /// </summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class DApplicationEvents_SinkHelper : BrasaTor.DApplicationEvents
    {
        
        /// <summary>
        /// m_OnApplicationCloseDelegate
        /// </summary>
        public BrasaTor.DApplicationEvents_OnApplicationCloseEventHandler m_OnApplicationCloseDelegate;
        
        /// <summary>
        /// m_OnApplicationStatusChangeDelegate
        /// </summary>
        public BrasaTor.DApplicationEvents_OnApplicationStatusChangeEventHandler m_OnApplicationStatusChangeDelegate;
        
        /// <summary>
        /// m_OnApplicationProgressChangeDelegate
        /// </summary>
        public BrasaTor.DApplicationEvents_OnApplicationProgressChangeEventHandler m_OnApplicationProgressChangeDelegate;
        
        /// <summary>
        /// m_dwCookie
        /// </summary>
        public int m_dwCookie;
        
        /// <summary>
        /// OnApplicationClose
        /// </summary>
        public void OnApplicationClose()
        {
            // With no handler assigned the close notification is ignored rather than raising a
            // NullReferenceException; if the delegate combines several handlers, each runs in
            // order and an exception from any of them reaches the caller of this method.
            if ((this.m_OnApplicationCloseDelegate != null))
            {
                this.m_OnApplicationCloseDelegate();
            }
;
        }
        
        /// <summary>
        /// OnApplicationStatusChange
        /// </summary>
        public void OnApplicationStatusChange(BrasaTor.ApplicationStatusEnum a)
        {
            // The status value is passed through as received, so any ApplicationStatusEnum value,
            // including one the handler does not expect, reaches the handler unchanged.
            if ((this.m_OnApplicationStatusChangeDelegate != null))
            {
                this.m_OnApplicationStatusChangeDelegate(a);
            }
;
        }
        
        /// <summary>
        /// OnApplicationProgressChange
        /// </summary>
        public void OnApplicationProgressChange(int a)
        {
            // The progress integer is forwarded without any range check, so negative values or
            // values above any expected maximum arrive at the handler as they are.
            if ((this.m_OnApplicationProgressChangeDelegate != null))
            {
                this.m_OnApplicationProgressChangeDelegate(a);
            }
;
        }
        
        /// <summary>
        /// Being internal, only code in this assembly can create a helper, and a new one starts
        /// with no handlers, so every event is dropped until a delegate field is set.
        /// </summary>
        internal DApplicationEvents_SinkHelper()
        {
            // The cookie starts at zero here and nothing else in this class reads or changes it.
            this.m_dwCookie = 0;
            this.m_OnApplicationCloseDelegate = null;
            this.m_OnApplicationStatusChangeDelegate = null;
            this.m_OnApplicationProgressChangeDelegate = null;
        }
    }
    
    /// <summary>
    /// IApplicationEvents_SinkHelper 
    /// </summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class IApplicationEvents_SinkHelper : BrasaTor.IApplicationEvents
    {
        
        /// <summary>
        /// m_OnApplicationCloseDelegate
        /// </summary>
        public BrasaTor.IApplicationEvents_OnApplicationCloseEventHandler m_OnApplicationCloseDelegate;
        
        /// <summary>
        /// m_OnApplicationStatusChangeDelegate
        /// </summary>
        public BrasaTor.IApplicationEvents_OnApplicationStatusChangeEventHandler m_OnApplicationStatusChangeDelegate;
        
        /// <summary>
        /// m_OnApplicationProgressChangeDelegate
        /// </summary>
        public BrasaTor.IApplicationEvents_OnApplicationProgressChangeEventHandler m_OnApplicationProgressChangeDelegate;
        
        /// <summary>
        /// m_dwCookie
        /// </summary>
        public int m_dwCookie;
        
        /// <summary>
        /// OnApplicationClose
        /// </summary>
        public void OnApplicationClose()
        {
            // Same relay as in DApplicationEvents_SinkHelper, but typed against the
            // IApplicationEvents handler delegates, so the two helpers cannot share delegate
            // instances.
            if ((this.m_OnApplicationCloseDelegate != null))
            {
                this.m_OnApplicationCloseDelegate();
            }
;
        }
        
        /// <summary>
        /// OnApplicationStatusChange
        /// </summary>
        public void OnApplicationStatusChange(BrasaTor.ApplicationStatusEnum a)
        {
            // The status value goes through unchanged; when no handler is set the call has no
            // effect.
            if ((this.m_OnApplicationStatusChangeDelegate != null))
            {
                this.m_OnApplicationStatusChangeDelegate(a);
            }
;
        }
        
        /// <summary>
        /// OnApplicationProgressChange
        /// </summary>
        public void OnApplicationProgressChange(int a)
        {
            // The progress value is forwarded as is, with no clamping; a missing handler makes the
            // call a no-op.
            if ((this.m_OnApplicationProgressChangeDelegate != null))
            {
                this.m_OnApplicationProgressChangeDelegate(a);
            }
;
        }
        
        /// <summary>
        /// Starts with the cookie at zero and every handler null, the same initial state as the
        /// other helpers.
        /// </summary>
        internal IApplicationEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_OnApplicationCloseDelegate = null;
            this.m_OnApplicationStatusChangeDelegate = null;
            this.m_OnApplicationProgressChangeDelegate = null;
        }
    }
    
    /// <summary>
    /// ISearchEvents_SinkHelper 
    /// </summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class ISearchEvents_SinkHelper : BrasaTor.ISearchEvents
    {
        
        /// <summary>
        /// m_OnResultDeleteDelegate
        /// </summary>
        public BrasaTor.ISearchEvents_OnResultDeleteEventHandler m_OnResultDeleteDelegate;
        
        /// <summary>
        /// m_OnResultUpdateDelegate
        /// </summary>
        public BrasaTor.ISearchEvents_OnResultUpdateEventHandler m_OnResultUpdateDelegate;
        
        /// <summary>
        /// m_OnResultAddDelegate
        /// </summary>
        public BrasaTor.ISearchEvents_OnResultAddEventHandler m_OnResultAddDelegate;
        
        /// <summary>
        /// m_dwCookie
        /// </summary>
        public int m_dwCookie;
        
        /// <summary>
        /// OnResultDelete
        /// </summary>
        public void OnResultDelete(string a)
        {
            // The string argument is handed on as received, including null or an empty string;
            // without a handler the deletion notice is discarded.
            if ((this.m_OnResultDeleteDelegate != null))
            {
                this.m_OnResultDeleteDelegate(a);
            }
;
        }
        
        /// <summary>
        /// OnResultUpdate
        /// </summary>
        public void OnResultUpdate(string a, string b, string c, string d, int e, BrasaTor.ResultFlagsEnum f, bool g)
        {
            // All seven arguments go to the handler in the same order and unchanged, so the
            // handler's parameter order must match this interface method exactly.
            if ((this.m_OnResultUpdateDelegate != null))
            {
                this.m_OnResultUpdateDelegate(a, b, c, d, e, f, g);
            }
;
        }
        
        /// <summary>
        /// OnResultAdd
        /// </summary>
        public void OnResultAdd(string a, string b, string c, string d, int e, BrasaTor.ResultFlagsEnum f, bool g)
        {
            // Add has the same seven-argument shape as Update but goes to its own delegate field,
            // so assigning only the update handler leaves add notifications ignored.
            if ((this.m_OnResultAddDelegate != null))
            {
                this.m_OnResultAddDelegate(a, b, c, d, e, f, g);
            }
;
        }
        
        /// <summary>
        /// A new search helper relays none of its three events until the caller assigns the
        /// corresponding delegate fields.
        /// </summary>
        internal ISearchEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_OnResultDeleteDelegate = null;
            this.m_OnResultUpdateDelegate = null;
            this.m_OnResultAddDelegate = null;
        }
    }
}
#pragma warning restore 1591
