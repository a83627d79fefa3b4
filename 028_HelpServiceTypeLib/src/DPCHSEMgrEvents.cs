/*
 * Declares a dispatch-only COM event interface that a listener implements to receive progress
 * counts with a wrapper name, an overall completion result, and each finished wrapper item.
 */
namespace HelpServiceTypeLib
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    [ComImport()]
    [InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [GuidAttribute("833E4165-AFF7-4AC3-AAC2-9F24C1457BCE")]
    [TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface DPCHSEMgrEvents
    {

        /// <summary>
        /// The source calls these methods through IDispatch by these DispIds, so the ids must match
        /// its type library.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(134481408)]
        void onProgress([In] int lDone, [In] int lTotal, [In, MarshalAs(UnmanagedType.BStr)] string bstrSEWrapperName);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(134481409)]
        void onComplete([In] int lSucceeded);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(134481410)]
        void onWrapperComplete([In, MarshalAs(UnmanagedType.Interface)] IPCHSEWrapperItem pIPCHSEWICompleted);
    }
}
