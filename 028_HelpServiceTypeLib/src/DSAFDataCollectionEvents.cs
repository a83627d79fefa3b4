/*
 * Declares a dispatch-only COM event interface for a data collection object, reporting status
 * changes, done and total progress, and completion with an HRESULT. One delegate type per callback
 * is declared with the same parameters. The delegates are hidden from COM; .NET handlers of these
 * types are kept in the data collection sink helper, which forwards each incoming call to the
 * matching delegate.
 */
namespace HelpServiceTypeLib
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Each callback first passes the SAFDataCollection that raised it; lStatus is a plain int,
    /// while hrRes is marshalled as an HRESULT and arrives as an int, negative on failure, rather
    /// than as an exception.
    /// </summary>
    [ComImport()]
    [InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [GuidAttribute("833E4191-AFF7-4AC3-AAC2-9F24C1457BCE")]
    [TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface DSAFDataCollectionEvents
    {

        // Member: onStatusChange
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(134350080)]
        void onStatusChange([MarshalAs(UnmanagedType.Interface)] SAFDataCollection pchdc, int lStatus);
        
        // Member: onProgress
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(134350081)]
        void onProgress([MarshalAs(UnmanagedType.Interface)] SAFDataCollection pchdc, int lDone, int lTotal);
        
        // Member: onComplete
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(134350082)]
        void onComplete([MarshalAs(UnmanagedType.Interface)] SAFDataCollection pchdc, [MarshalAs(UnmanagedType.Error)] int hrRes);
    }
    
    
    // Event interface HelpServiceTypeLib.DSAFDataCollectionEvents
    [ComVisibleAttribute(false)]
    public delegate void DSAFDataCollectionEvents_onCompleteEventHandler([MarshalAs(UnmanagedType.Interface)] SAFDataCollection pchdc, [MarshalAs(UnmanagedType.Error)] int hrRes);
    
    // Event interface HelpServiceTypeLib.DSAFDataCollectionEvents
    [ComVisibleAttribute(false)]
    public delegate void DSAFDataCollectionEvents_onProgressEventHandler([MarshalAs(UnmanagedType.Interface)] SAFDataCollection pchdc, int lDone, int lTotal);
    
    // Event interface HelpServiceTypeLib.DSAFDataCollectionEvents
    [ComVisibleAttribute(false)]
    public delegate void DSAFDataCollectionEvents_onStatusChangeEventHandler([MarshalAs(UnmanagedType.Interface)] SAFDataCollection pchdc, int lStatus);
}
