/*
 * Receives OnWebViewFolderIconThumbnailReady dispatch calls and forwards each to the single
 * delegate stored in it. The event provider creates one instance per added handler and keeps the
 * Advise cookie here for the later Unadvise.
 */
namespace WEBVWLib {
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    ///SinkHelper for event DWebViewFolderIconEvents.
    ///</summary>
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class DWebViewFolderIconEvents_SinkHelper : DWebViewFolderIconEvents {
        
        public  DWebViewFolderIconEvents_OnWebViewFolderIconThumbnailReadyEventHandler m_OnWebViewFolderIconThumbnailReadyDelegate;
        
        public int m_dwCookie;
        
        public void OnWebViewFolderIconThumbnailReady() {
            // A sink whose delegate is not yet assigned ignores the call instead of throwing.
            if ((this.m_OnWebViewFolderIconThumbnailReadyDelegate != null)) {
                this.m_OnWebViewFolderIconThumbnailReadyDelegate();
            }
        }
        
        internal DWebViewFolderIconEvents_SinkHelper() {
            m_dwCookie = 0;
            m_OnWebViewFolderIconThumbnailReadyDelegate = null;
        }
    }
}
