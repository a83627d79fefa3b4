/*
 * Dual COM callback interface through which a graph reports state and rate changes, stream and
 * playback ends, script commands, markers, errors, credential and license requests, metadata and
 * DVD events. Every method takes the graph first as the 32-bit value punkGraph, so a handler can
 * tell which graph raised the event. Calls arrive through the runtime's COM dispatch, with no
 * managed body here.
 */
namespace WMPCore
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// In a ComImport interface the order of declarations fixes the vtable slots, while late-bound
    /// callers use the dispatch ids. The ids here are not in declaration order, so reordering
    /// members would break vtable callers without any compile error.
    /// </summary>
    [Guid("6b550945-018f-11d3-b14a-00c04f79faa6"), TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual), ComImport]
    public interface IWMPGraphEventHandler
    {
        [DispId(0x1fd7), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void NotifyGraphStateChange([In] uint punkGraph, [In] WMPGraphState wmpgs);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1fd9)]
        void NotifyRateChange([In] uint punkGraph, [In] double dRate);
        [DispId(0x1fdd), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void NotifyPlaybackEnd([In] uint punkGraph, [MarshalAs(UnmanagedType.BStr)] string bstrQueuedUrl);
        [DispId(0x1fdc), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void NotifyStreamEnd([In] uint punkGraph);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1fde)]
        void NotifyScriptCommand([In] uint punkGraph, [MarshalAs(UnmanagedType.BStr), In] string bstrCommand, [MarshalAs(UnmanagedType.BStr), In] string bstrParam);
        /// <summary>
        /// Same as NotifyScriptCommand, with an extra dTime value carried as a double.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1fec)]
        void NotifyEarlyScriptCommand([In] uint punkGraph, [MarshalAs(UnmanagedType.BStr), In] string bstrCommand, [MarshalAs(UnmanagedType.BStr), In] string bstrParam, [In] double dTime);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1fdf)]
        void NotifyMarkerHit([In] uint punkGraph, [In] int lMarker);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1fe0)]
        void NotifyGraphError([In] uint punkGraph, [In] int lErrMajor, [In] int lErrMinor, [MarshalAs(UnmanagedType.BStr), In] string bstrInfo);
        /// <summary>
        /// pdwFlags is passed by ref so the flags can be read and updated in one call. pfCancel is
        /// out, so an implementing handler must assign it before returning.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1fe1)]
        void NotifyAcquireCredentials([In] uint punkGraph, [MarshalAs(UnmanagedType.BStr), In] string bstrRealm, [MarshalAs(UnmanagedType.BStr), In] string bstrSite, [MarshalAs(UnmanagedType.BStr), In, Out] string bstrUser, [MarshalAs(UnmanagedType.BStr), In, Out] string bstrPassword, [In, Out] ref uint pdwFlags, out bool pfCancel);
        /// <summary>
        /// pPostData is a reference to the first byte of the post data, and dwPostDataSize gives
        /// how many bytes follow it. A caller passes the first element of a byte array by ref, with
        /// the size matching that array.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1fe2)]
        void NotifyLicenseDialog([In] uint punkGraph, [MarshalAs(UnmanagedType.BStr), In] string bstrURL, [In] ref byte pPostData, [In] uint dwPostDataSize, [In] int lResult);
        [DispId(0x1fe3), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void NotifyNeedsIndividualization([In] uint punkGraph, out bool pfResult);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1fe5)]
        void NotifyNewMetadata([In] uint punkGraph);
        [DispId(0x1fe6), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void NotifyNewMediaCaps([In] uint punkGraph);
        [DispId(0x1fe7), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void NotifyDisconnect([In] uint punkGraph, [In] int lResult);
        /// <summary>
        /// fStarted is an int flag rather than a bool, unlike fDelay in NotifyDelayClose.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1fe8)]
        void NotifySave([In] uint punkGraph, [In] int fStarted, [In] int lResult);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1fe9)]
        void NotifyDelayClose([In] uint punkGraph, [In] bool fDelay);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1fea)]
        void NotifyDVD([In] uint punkGraph, [In] int lEventCode, [In] int lParam1, [In] int lParam2);
        [DispId(0x1feb), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void NotifyRequestAppThreadAction([In] uint punkGraph, [In] uint dwAction);
    }
}
