namespace WEBVWLib {
    using System.Runtime.InteropServices;

    /// <summary>
    /// Base of IWebViewFolderIcon2; the code gives neither its Guid nor any member of its own.
    /// </summary>
    public interface IWebViewFolderIcon {
    }

    [ComEventInterface(typeof(DThumbCtlEvents), typeof(DThumbCtlEvents_EventProvider)), ComVisible(false)]
    public interface DThumbCtlEvents_Event {
        event DThumbCtlEvents_OnThumbnailReadyEventHandler OnThumbnailReady;
    }

    internal sealed partial class DThumbCtlEvents_EventProvider {
        event DThumbCtlEvents_OnThumbnailReadyEventHandler DThumbCtlEvents_Event.OnThumbnailReady {
            add { this.add_OnThumbnailReady(value); }
            remove { this.remove_OnThumbnailReady(value); }
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize() {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_ConnectionPoint != null) {
                    foreach (DThumbCtlEvents_SinkHelper helper in this.m_aEventSinkHelpers) {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (System.Exception) {
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
    }

    /// <summary>
    /// Coclass interface; it takes the Guid of IThumbCtl, ThumbCtlClass's default interface.
    /// </summary>
    [ComImport(), Guid("E8ACCAE0-23E6-11D1-9E88-00C04FDCAB92"), CoClass(typeof(ThumbCtlClass))]
    public interface ThumbCtl : IThumbCtl, DThumbCtlEvents_Event {
    }

    /// <summary>
    /// Coclass interface; it takes the Guid of IWebView, WebViewClass's default interface.
    /// </summary>
    [ComImport(), Guid("BCFD624C-705A-11D2-A2AF-00C04FC30871"), CoClass(typeof(WebViewClass))]
    public interface WebView : IWebView {
    }

    [ComEventInterface(typeof(DWebViewFolderIconEvents), typeof(DWebViewFolderIconEvents_EventProvider)), ComVisible(false)]
    public interface DWebViewFolderIconEvents_Event {
        event DWebViewFolderIconEvents_OnWebViewFolderIconThumbnailReadyEventHandler OnWebViewFolderIconThumbnailReady;
    }

    internal sealed partial class DWebViewFolderIconEvents_EventProvider {
        event DWebViewFolderIconEvents_OnWebViewFolderIconThumbnailReadyEventHandler DWebViewFolderIconEvents_Event.OnWebViewFolderIconThumbnailReady {
            add { this.add_OnWebViewFolderIconThumbnailReady(value); }
            remove { this.remove_OnWebViewFolderIconThumbnailReady(value); }
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize() {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_ConnectionPoint != null) {
                    foreach (DWebViewFolderIconEvents_SinkHelper helper in this.m_aEventSinkHelpers) {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (System.Exception) {
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
    }

    /// <summary>
    /// Coclass interface; it takes the Guid of IWebViewFolderIcon3, WebViewFolderIconClass's default interface.
    /// </summary>
    [ComImport(), Guid("7E20114A-7DB7-4E57-B03C-5CCB8C2B85E2"), CoClass(typeof(WebViewFolderIconClass))]
    public interface WebViewFolderIcon : IWebViewFolderIcon3, DWebViewFolderIconEvents_Event {
    }
}
