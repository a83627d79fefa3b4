/*
 * Declares the creatable COM class for the thumbnail control. Its methods are extern and forwarded
 * to the COM object by DispId. ComSourceInterfaces names DThumbCtlEvents as its event source,
 * which is what lets the runtime connect the OnThumbnailReady event to that source.
 */
namespace WEBVWLib {
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;
    using System.Runtime.CompilerServices;
    
    
    [ComImport(), ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FCanCreate), Guid("71650000-E8A8-11D2-9652-00C04FC30871"), ComSourceInterfaces("WEBVWLib.DThumbCtlEvents\0\0")]
    public class ThumbCtlClass : IThumbCtl, ThumbCtl, DThumbCtlEvents_Event {
        
        [DispId(1)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool displayFile([MarshalAs(UnmanagedType.BStr)] string bsFileName);
        
        [DispId(2)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool haveThumbnail();
        /// <summary>
        /// Subscribing to this event goes through DThumbCtlEvents_Event rather than a managed
        /// delegate field.
        /// </summary>
        public virtual extern event DThumbCtlEvents_OnThumbnailReadyEventHandler OnThumbnailReady;
    }
}
