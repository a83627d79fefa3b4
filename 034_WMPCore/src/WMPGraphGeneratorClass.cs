/*
 * Declares the managed interop surface for a creatable COM class that builds, queues and closes
 * media graphs and also accepts graph event notifications. It also declares numeric code sets for
 * graph, open and play states and for playlist change kinds, plus structs that mirror Win32 64-bit
 * value layouts. No member has a managed body, so any state lives in the COM object, and the
 * runtime marshals every argument across the boundary.
 */
namespace WMPCore
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// ComImport with this Guid makes `new WMPGraphGeneratorClass()` ask COM to create the object
    /// registered under that class id, and FCanCreate marks it as creatable.
    /// ClassInterfaceType.None generates no class interface, so callers reach members through the
    /// listed interfaces. Each extern InternalCall member is forwarded by the runtime to the COM
    /// object's matching interface method.
    /// </summary>
    [ComImport()]
    [Guid("397B7403-5F41-11D3-B159-00C04F79FAA6")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    public class WMPGraphGeneratorClass : IWMPGraphGenerator, WMPGraphGenerator, IWMPGraphEventHandler
    {
        /// <summary>
        /// Hands the COM object a handler for active-graph events, passed as a COM interface
        /// pointer rather than a managed delegate.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(8056)]
        public virtual extern void SetEventListener([In, MarshalAs(UnmanagedType.Interface)] IWMPActiveGraphEventHandler pIWMPAGEH);
        /// <summary>
        /// Takes the same four arguments as QueueGraph: the URL and log-URL strings are marshaled
        /// as BSTRs, and the two uint values are passed by value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(8051)]
        public virtual extern void CreateGraph([In, MarshalAs(UnmanagedType.BStr)] string bstrURL, [In] uint dwRuntime, [In, MarshalAs(UnmanagedType.BStr)] string bstrLogURLs, [In] uint dwContext);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(8058)]
        public virtual extern void QueueGraph([In, MarshalAs(UnmanagedType.BStr)] string bstrURL, [In] uint dwRuntime, [In, MarshalAs(UnmanagedType.BStr)] string bstrLogURLs, [In] uint dwContext);
        /// <summary>
        /// The graph comes back only through the out parameter, typed as IUnknown. Callers
        /// therefore receive a plain object and must cast it to the interface they need.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(8053)]
        public virtual extern void CreateGraphForMediaInfo([In, MarshalAs(UnmanagedType.BStr)] string bstrURL, [In] uint dwRuntime, [MarshalAs(UnmanagedType.IUnknown)] out object ppIWMPGraph);
        /// <summary>
        /// The COM side allocates the BSTR, and the marshaler converts it to a managed string for
        /// the out parameter.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(8052)]
        public virtual extern void GetURL([MarshalAs(UnmanagedType.BStr)] out string pbstrURL);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(8063)]
        public virtual extern void CloseActiveGraph();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(8054)]
        public virtual extern void CloseGraphGenerator();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(8059)]
        public virtual extern void SetUserAgent([In, MarshalAs(UnmanagedType.BStr)] string bstrUserAgent);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(8060)]
        public virtual extern void SetWebPage([In, MarshalAs(UnmanagedType.BStr)] string bstrWebPage);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(8064)]
        public virtual extern void SetPendingActionHelper([MarshalAs(UnmanagedType.Interface)] IWMPCoreActionPendingHelper pIWMPCoreActionPendingHelper);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(8065)]
        public virtual extern void SetServiceMgr([In, MarshalAs(UnmanagedType.Interface)] IWMPServiceMgr pIWMPServiceMgr);
        /// <summary>
        /// Unlike the members above, these Notify methods carry no DispId. Each one identifies its
        /// graph by the uint punkGraph value, passed by value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void NotifyGraphStateChange([In] uint punkGraph, [In] WMPGraphState wmpgs);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void NotifyRateChange([In] uint punkGraph, [In] double dRate);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void NotifyPlaybackEnd([In] uint punkGraph, [MarshalAs(UnmanagedType.BStr)] string bstrQueuedUrl);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void NotifyStreamEnd([In] uint punkGraph);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void NotifyScriptCommand([In] uint punkGraph, [In, MarshalAs(UnmanagedType.BStr)] string bstrCommand, [In, MarshalAs(UnmanagedType.BStr)] string bstrParam);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void NotifyEarlyScriptCommand([In] uint punkGraph, [In, MarshalAs(UnmanagedType.BStr)] string bstrCommand, [In, MarshalAs(UnmanagedType.BStr)] string bstrParam, [In] double dTime);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void NotifyMarkerHit([In] uint punkGraph, [In] int lMarker);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void NotifyGraphError([In] uint punkGraph, [In] int lErrMajor, [In] int lErrMinor, [In, MarshalAs(UnmanagedType.BStr)] string bstrInfo);
        /// <summary>
        /// pdwFlags is passed by ref, so the caller's variable holds whatever value the callee
        /// leaves in it. pfCancel is an out bool, marshaled by default as a 4-byte Win32 BOOL.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void NotifyAcquireCredentials([In] uint punkGraph, [In, MarshalAs(UnmanagedType.BStr)] string bstrRealm, [In, MarshalAs(UnmanagedType.BStr)] string bstrSite, [In, Out, MarshalAs(UnmanagedType.BStr)] string bstrUser, [In, Out, MarshalAs(UnmanagedType.BStr)] string bstrPassword, [In, Out] ref uint pdwFlags, out bool pfCancel);
        /// <summary>
        /// pPostData is a ref to one byte, paired with an explicit length. A caller passes the
        /// first element of a buffer, for example `ref buffer[0]` with dwPostDataSize =
        /// buffer.Length, so the callee can read that many bytes from that address.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void NotifyLicenseDialog([In] uint punkGraph, [In, MarshalAs(UnmanagedType.BStr)] string bstrURL, [In] ref byte pPostData, [In] uint dwPostDataSize, [In] int lResult);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void NotifyNeedsIndividualization([In] uint punkGraph, out bool pfResult);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void NotifyNewMetadata([In] uint punkGraph);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void NotifyNewMediaCaps([In] uint punkGraph);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void NotifyDisconnect([In] uint punkGraph, [In] int lResult);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void NotifySave([In] uint punkGraph, [In] int fStarted, [In] int lResult);
        /// <summary>
        /// fDelay is a bool without MarshalAs, so it crosses the boundary as a 4-byte Win32 BOOL,
        /// whereas NotifySave takes its flag as a plain int.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void NotifyDelayClose([In] uint punkGraph, [In] bool fDelay);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void NotifyDVD([In] uint punkGraph, [In] int lEventCode, [In] int lParam1, [In] int lParam2);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void NotifyRequestAppThreadAction([In] uint punkGraph, [In] uint dwAction);
    }

    /// <summary>
    /// Every member has an explicit value, so reordering the members leaves the codes exchanged
    /// with COM unchanged, but renumbering any of them would not.
    /// </summary>
    public enum WMPGraphState
    {
        /// <summary>
        /// Zero is the default value of the enum, so an uninitialized WMPGraphState field reads as
        /// wmpgsUndefined.
        /// </summary>
        wmpgsUndefined = 0,
        wmpgsInitialized = 1,
        wmpgsLoadingASX = 2,
        wmpgsLoadingNSC = 3,
        wmpgsLoadingDVD = 4,
        wmpgsLocating = 5,
        wmpgsConnecting = 6,
        wmpgsOpening = 7,
        wmpgsWaitingToOpen = 8,
        wmpgsOpenForMediaInfo = 9,
        wmpgsBeginLicenseAcquisition = 10,
        wmpgsBeginNonSilentLicenseAcquisition = 11,
        wmpgsEndLicenseAcquisition = 12,
        wmpgsBeginIndividualization = 13,
        wmpgsEndIndividualization = 14,
        wmpgsOpen = 15,
        wmpgsActivated = 16,
        wmpgsBufferingStart = 17,
        wmpgsBufferingStop = 18,
        wmpgsWaiting = 19,
        wmpgsReOpen = 20,
        wmpgsDeactivating = 21,
        wmpgsClosing = 22,
        wmpgsClosed = 23,
        wmpgsUninitialize = 24,
        wmpgsError = 25,
        wmpgsBeginCodecAcquisition = 26,
        wmpgsEndCodecAcquisition = 27,
    }

    /// <summary>
    /// Values run contiguously from 0 through 21. The enum is not referenced elsewhere in this
    /// file.
    /// </summary>
    public enum WMPOpenState
    {
        wmposUndefined = 0,
        wmposPlaylistChanging = 1,
        wmposPlaylistLocating = 2,
        wmposPlaylistConnecting = 3,
        wmposPlaylistLoading = 4,
        wmposPlaylistOpening = 5,
        wmposPlaylistOpenNoMedia = 6,
        wmposPlaylistChanged = 7,
        wmposMediaChanging = 8,
        wmposMediaLocating = 9,
        wmposMediaConnecting = 10,
        wmposMediaLoading = 11,
        wmposMediaOpening = 12,
        wmposMediaOpen = 13,
        wmposBeginCodecAcquisition = 14,
        wmposEndCodecAcquisition = 15,
        wmposBeginLicenseAcquisition = 16,
        wmposEndLicenseAcquisition = 17,
        wmposBeginIndividualization = 18,
        wmposEndIndividualization = 19,
        wmposMediaWaiting = 20,
        wmposOpeningUnknownURL = 21,
    }

    /// <summary>
    /// Values run contiguously from 0 through 10, and zero is the default wmppsUndefined.
    /// </summary>
    public enum WMPPlayState
    {
        wmppsUndefined = 0,
        wmppsStopped = 1,
        wmppsPaused = 2,
        wmppsPlaying = 3,
        wmppsScanForward = 4,
        wmppsScanReverse = 5,
        wmppsBuffering = 6,
        wmppsWaiting = 7,
        wmppsMediaEnded = 8,
        wmppsTransitioning = 9,
        wmppsReady = 10,
    }

    /// <summary>
    /// Values run contiguously from 0 through 10, with wmplcLast holding the highest listed value.
    /// </summary>
    public enum WMPPlaylistChangeEventType
    {
        wmplcUnknown = 0,
        wmplcClear = 1,
        wmplcInfoChange = 2,
        wmplcMove = 3,
        wmplcDelete = 4,
        wmplcInsert = 5,
        wmplcAppend = 6,
        wmplcPrivate = 7,
        wmplcNameChange = 8,
        wmplcMorph = 9,
        wmplcLast = 10,
    }

    /// <summary>
    /// Mirrors the Win32 FILETIME layout: two 32-bit halves in 8 bytes. The full value is
    /// ((ulong)dwHighDateTime &lt;&lt; 32) | dwLowDateTime, so high = 1 and low = 0 gives
    /// 4294967296. Win32 counts that value in 100-nanosecond ticks, and DateTime.FromFileTime
    /// accepts the combined value.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 4)]
    public struct _FILETIME
    {
        public uint dwLowDateTime;
        public uint dwHighDateTime;
    }

    /// <summary>
    /// Holds the 64-bit signed value in a single field. Pack = 8 lets it align on an 8-byte
    /// boundary when embedded in other sequential structs.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 8)]
    public struct _LARGE_INTEGER
    {
        public long QuadPart;
    }

    /// <summary>
    /// Unsigned counterpart of _LARGE_INTEGER, with the same size and packing.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 8)]
    public struct _ULARGE_INTEGER
    {
        public ulong QuadPart;
    }
}
