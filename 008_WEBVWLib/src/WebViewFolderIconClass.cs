/*
 * Declares the creatable COM class for the folder icon control. Implementing IWebViewFolderIcon3
 * brings in the whole interface chain, and DWebViewFolderIconEvents is named as its event source
 * for the thumbnail-ready event.
 */
namespace WEBVWLib {
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;
    using System.Runtime.CompilerServices;
    
    
    [ComImport(), TypeLibType(TypeLibTypeFlags.FCanCreate), ClassInterface(ClassInterfaceType.None), Guid("844F4806-E8A8-11D2-9652-00C04FC30871"), ComSourceInterfaces("WEBVWLib.DWebViewFolderIconEvents\0\0")]
    public class WebViewFolderIconClass : IWebViewFolderIcon3, WebViewFolderIcon, DWebViewFolderIconEvents_Event {
        
        /// <summary>
        /// This one public method implements setSlice for both IWebViewFolderIcon2 and
        /// IWebViewFolderIcon3, since they share its signature and DispId.
        /// </summary>
        [DispId(5)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void setSlice([In] int index, [In, MarshalAs(UnmanagedType.Struct)] object varHiBytes, [In, MarshalAs(UnmanagedType.Struct)] object varLoBytes, [In, MarshalAs(UnmanagedType.Struct)] object varColorref);
        /// <summary>
        /// Handlers attach through DWebViewFolderIconEvents_Event, which ties this event to the COM
        /// source interface.
        /// </summary>
        public virtual extern event DWebViewFolderIconEvents_OnWebViewFolderIconThumbnailReadyEventHandler OnWebViewFolderIconThumbnailReady;
    }
}
