/*
 * Declares the delegate and the dispatch-only source interface for the folder icon control's
 * thumbnail-ready notification. The matching sink helper implements this interface, and the event
 * provider subscribes it through a connection point.
 */
namespace WEBVWLib {
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;
    using System.Runtime.CompilerServices;
    
    
    /// <summary>
    ///Simple Wrapper for event DWebViewFolderIconEvents_OnWebViewFolderIconThumbnailReadyEvent
    ///</summary>
    [ComVisible(false)]
    public delegate void DWebViewFolderIconEvents_OnWebViewFolderIconThumbnailReadyEventHandler();

    [ComImport, Guid("D55780B9-CA4C-4833-A48B-CD779A0A9C3E"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface DWebViewFolderIconEvents {
        /// <summary>
        /// The COM source invokes this member by DispId 201.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(201)]
        void OnWebViewFolderIconThumbnailReady();
    }
}
