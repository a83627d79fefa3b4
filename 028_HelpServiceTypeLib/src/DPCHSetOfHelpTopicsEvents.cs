/*
 * Declares a dispatch-only COM event interface with one callback that reports a status change of a
 * set of help topics, with an int error code and a file name passed as a BSTR.
 */
namespace HelpServiceTypeLib
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    [ComImport()]
    [InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [GuidAttribute("833E4113-AFF7-4AC3-AAC2-9F24C1457BCE")]
    [TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface DPCHSetOfHelpTopicsEvents
    {
        
        // Member: onStatusChange
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(134284928)]
        void onStatusChange([MarshalAs(UnmanagedType.Interface)] IPCHSetOfHelpTopics obj, tagSHT_STATUS lStatus, int hrErrorCode, [MarshalAs(UnmanagedType.BStr)] string bstrFile);
    }
}
