/*
 * Declares the delegate and the dispatch-only event interface through which the thumbnail control
 * reports that a thumbnail is ready. The sink helper implements this interface and forwards each
 * call to the delegate.
 */
namespace WEBVWLib {
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;
    using System.Runtime.CompilerServices;
    
    
    /// <summary>
    ///Simple Wrapper for event DThumbCtlEvents_OnThumbnailReadyEvent
    ///</summary>
    [ComVisible(false)]
    public delegate void DThumbCtlEvents_OnThumbnailReadyEventHandler();

    [ComImport, Guid("58D6F4B0-181D-11D1-9E88-00C04FDCAB92"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface DThumbCtlEvents {
        /// <summary>
        /// The COM source calls this member by DispId 200.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(200)]
        void OnThumbnailReady();
    }
}
