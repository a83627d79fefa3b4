/*
 * Receives OnThumbnailReady calls from the COM source and forwards each one to a single .NET
 * delegate. The event provider creates one instance per handler, sets its delegate and stores the
 * Advise cookie that is later needed to unadvise it.
 */
namespace WEBVWLib {
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    ///SinkHelper for event DThumbCtlEvents.
    ///</summary>
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class DThumbCtlEvents_SinkHelper : DThumbCtlEvents {
        
        public  DThumbCtlEvents_OnThumbnailReadyEventHandler m_OnThumbnailReadyDelegate;
        
        public int m_dwCookie;
        
        public void OnThumbnailReady() {
            if ((this.m_OnThumbnailReadyDelegate != null)) {
                this.m_OnThumbnailReadyDelegate();
            }
        }
        
        internal DThumbCtlEvents_SinkHelper() {
            m_dwCookie = 0;
            m_OnThumbnailReadyDelegate = null;
        }
    }
}
