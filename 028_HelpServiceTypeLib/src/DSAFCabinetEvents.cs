/*
 * Declares a dispatch-only COM event interface for cabinet work, reporting per-file progress, byte
 * progress and completion. It also declares one delegate type per callback, with the same
 * parameters. The delegates are hidden from COM: .NET handlers of these types are stored in the
 * cabinet sink helper, which forwards each incoming interface call to the matching delegate.
 */
namespace HelpServiceTypeLib
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// Every callback first passes the SAFCabinet that raised it, so one handler can tell several
    /// cabinets apart. hrRes is marshalled as an HRESULT, so a failure arrives as a negative int
    /// rather than an exception.
    /// </summary>
    [ComImport()]
    [InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [GuidAttribute("833E41A1-AFF7-4AC3-AAC2-9F24C1457BCE")]
    [TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface DSAFCabinetEvents
    {
        
        // Member: onProgressFiles
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(134350848)]
        void onProgressFiles([MarshalAs(UnmanagedType.Interface)] SAFCabinet hcpcb, [MarshalAs(UnmanagedType.BStr)] string bstrFile, int lDone, int lTotal);
        
        // Member: onProgressBytes
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(134350849)]
        void onProgressBytes([MarshalAs(UnmanagedType.Interface)] SAFCabinet hcpcb, int lDone, int lTotal);
        
        // Member: onComplete
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(134350850)]
        void onComplete([MarshalAs(UnmanagedType.Interface)] SAFCabinet hcpcb, [MarshalAs(UnmanagedType.Error)] int hrRes);
    }
    
    
    // Event interface HelpServiceTypeLib.DSAFCabinetEvents
    [ComVisibleAttribute(false)]
    public delegate void DSAFCabinetEvents_onCompleteEventHandler([MarshalAs(UnmanagedType.Interface)] SAFCabinet hcpcb, [MarshalAs(UnmanagedType.Error)] int hrRes);
    
    // Event interface HelpServiceTypeLib.DSAFCabinetEvents
    [ComVisibleAttribute(false)]
    public delegate void DSAFCabinetEvents_onProgressBytesEventHandler([MarshalAs(UnmanagedType.Interface)] SAFCabinet hcpcb, int lDone, int lTotal);
    
    // Event interface HelpServiceTypeLib.DSAFCabinetEvents
    [ComVisibleAttribute(false)]
    public delegate void DSAFCabinetEvents_onProgressFilesEventHandler([MarshalAs(UnmanagedType.Interface)] SAFCabinet hcpcb, [MarshalAs(UnmanagedType.BStr)] string bstrFile, int lDone, int lTotal);
}
