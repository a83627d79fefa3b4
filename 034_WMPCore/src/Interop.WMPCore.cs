/*
 * Declares COM interfaces, imported with ComImport, through which managed code drives a media
 * player's native objects. The core interface hands out controls, settings, media, playlist, CD
 * drive, network and error objects through its properties, and the controls interfaces start, stop
 * and move playback. Every call is forwarded by the runtime to the native object. The order of
 * members in each interface fixes which native vtable slot is called, while DispId fixes the
 * number late-bound IDispatch callers use. Derived interfaces redeclare base members because an
 * imported interface gets no vtable slots from its base.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace WMPCore
{
    #pragma warning disable 108, 1591

    [Guid("CCDB6F6C-E594-49BC-8953-8C5620ECD70D"), ComImport, TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IWMPCDPublisherMediaInfoCallback
    {
        /// <summary>
        /// Both strings cross as BSTRs. The DispId is the number IDispatch callers use and has
        /// nothing to do with the vtable position.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020000)]
        void UpdateInformation([In, MarshalAs(UnmanagedType.BStr)] string bstrTOC, [In, MarshalAs(UnmanagedType.BStr)] string bstrOMI);
    }

    [Guid("CFAB6E98-8730-11D3-B388-00C04F68574B"), ComImport, TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IWMPCdrom
    {
        /// <summary>
        /// This is the interface's only member, so an early-bound call goes to the first slot after
        /// the IUnknown and IDispatch methods.
        /// </summary>
        [DispId(0xfd), MethodImpl(MethodImplOptions.InternalCall)]
        void eject();
    }
    [Guid("EE4C8FE2-34B2-11D3-A3BF-006097C9B344"), ComImport, TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IWMPCdromCollection
    {
        [DispId(0x12d)]
        int count { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x12d)] get; }
        /// <summary>
        /// Item looks a drive up by numeric position and getByDriveSpecifier by a drive string.
        /// Both return it wrapped as IWMPCdrom, and a null pointer from the native side arrives as
        /// null.
        /// </summary>
        [DispId(0x12e), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IWMPCdrom Item([In] int lIndex);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x12f)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IWMPCdrom getByDriveSpecifier([In, MarshalAs(UnmanagedType.BStr)] string bstrDriveSpecifier);
    }
    [Guid("74C09E02-F828-11D2-A74B-00A0C905F36E"), ComImport, TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IWMPControls
    {
        /// <summary>
        /// The DispIds skip 0x38, 0x39, 0x3c, 0x3d and 0x3e, which IWMPControls2 gives to its
        /// position, current item, marker and availability members. The vtable slots still follow
        /// this declaration order with no gaps.
        /// </summary>
        [DispId(0x33), MethodImpl(MethodImplOptions.InternalCall)]
        void play();
        [DispId(0x34), MethodImpl(MethodImplOptions.InternalCall)]
        void stop();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x35)]
        void pause();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x36)]
        void fastForward();
        [DispId(0x37), MethodImpl(MethodImplOptions.InternalCall)]
        void fastReverse();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x3a)]
        void next();
        [DispId(0x3b), MethodImpl(MethodImplOptions.InternalCall)]
        void previous();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x3f)]
        void playItem([In, MarshalAs(UnmanagedType.Interface)] IWMPMedia pIWMPMedia);
    }
    [Guid("6F030D25-0890-480F-9775-1F7E40AB5B8E"), ComImport, TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IWMPControls2 : IWMPControls
    {
        /// <summary>
        /// IndexerName exposes this indexer as a parameterized property named isAvailable, so C#
        /// callers write controls[item]. Because it is declared before play, it takes this
        /// interface's first own slot, and every redeclared control below sits one slot later than
        /// in IWMPControls.
        /// </summary>
        [IndexerName("isAvailable"), DispId(0x3e)]
        bool this[[In, MarshalAs(UnmanagedType.BStr)] string bstrItem] { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x3e)] get; }
        /// <summary>
        /// These redeclarations keep the DispIds used in IWMPControls, so late-bound calls reach
        /// the same members through either interface.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x33)]
        void play();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x34)]
        void stop();
        [DispId(0x35), MethodImpl(MethodImplOptions.InternalCall)]
        void pause();
        [DispId(0x36), MethodImpl(MethodImplOptions.InternalCall)]
        void fastForward();
        [DispId(0x37), MethodImpl(MethodImplOptions.InternalCall)]
        void fastReverse();
        [DispId(0x38)]
        double currentPosition
        {
            [DispId(0x38), MethodImpl(MethodImplOptions.InternalCall)]
            get;
            // The setter's value is marked In only, so nothing is copied back to the caller after
            // the native call.
            [param: In]
            [MethodImpl(MethodImplOptions.InternalCall), DispId(0x38)]
            set;
        }
        [DispId(0x39)]
        string currentPositionString
        {
            [return: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall), DispId(0x39)]
            get;
        }
        [DispId(0x3a), MethodImpl(MethodImplOptions.InternalCall)]
        void next();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x3b)]
        void previous();
        /// <summary>
        /// DispId 60 is written in decimal and equals 0x3c, which fills the gap between previous
        /// (0x3b) and currentMarker (0x3d).
        /// </summary>
        [DispId(60)]
        IWMPMedia currentItem
        {
            [return: MarshalAs(UnmanagedType.Interface)]
            [DispId(60), MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [param: In]
            [param: MarshalAs(UnmanagedType.Interface)]
            [MethodImpl(MethodImplOptions.InternalCall), DispId(60)]
            set;
        }
        [DispId(0x3d)]
        int currentMarker
        {
            [DispId(0x3d), MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [param: In]
            [MethodImpl(MethodImplOptions.InternalCall), DispId(0x3d)]
            set;
        }
        [DispId(0x3f), MethodImpl(MethodImplOptions.InternalCall)]
        void playItem([In, MarshalAs(UnmanagedType.Interface)] IWMPMedia pIWMPMedia);
        /// <summary>
        /// step is the only member with DispId 0x40. Its signed count is passed by value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x40)]
        void step([In] int lStep);
    }
    /// <summary>
    /// Declaration order sets the vtable order and differs from DispId order. close has DispId 3
    /// but takes the first slot, URL has DispId 1 but takes the second, and openState (2) and
    /// playState (10) follow. Moving a member changes which native method an early-bound call
    /// reaches, while late-bound calls go by DispId and are unaffected.
    /// </summary>
    [Guid("D84CCA99-CCE2-11D2-9ECC-0000F8085981"), ComImport, TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IWMPCore
    {
        [DispId(3), MethodImpl(MethodImplOptions.InternalCall)]
        void close();

        [DispId(1)]
        string URL
        {
            [return: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall), DispId(1)]
            get;
            // The setter's string is marshalled into the call only, as a BSTR.
            [param: In]
            [param: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall), DispId(1)]
            set;
        }
        [DispId(2)]
        WMPOpenState openState { [MethodImpl(MethodImplOptions.InternalCall), DispId(2)] get; }
        [DispId(10)]
        WMPPlayState playState { [MethodImpl(MethodImplOptions.InternalCall), DispId(10)] get; }
        /// <summary>
        /// controls, settings, mediaCollection, playlistCollection, network, cdromCollection,
        /// closedCaption and Error are getter-only and return a sub-object as an interface pointer.
        /// A null pointer from the native side arrives as null.
        /// </summary>
        [DispId(4)]
        IWMPControls controls
        {
            [return: MarshalAs(UnmanagedType.Interface)]
            [MethodImpl(MethodImplOptions.InternalCall), DispId(4)]
            get;
        }
        [DispId(5)]
        IWMPSettings settings
        {
            [MethodImpl(MethodImplOptions.InternalCall), DispId(5)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        [DispId(6)]
        IWMPMedia currentMedia
        {
            [return: MarshalAs(UnmanagedType.Interface)]
            [DispId(6), MethodImpl(MethodImplOptions.InternalCall)]
            get;
            // currentMedia and currentPlaylist also have setters, which pass an interface pointer
            // In only.
            [param: In]
            [param: MarshalAs(UnmanagedType.Interface)]
            [DispId(6), MethodImpl(MethodImplOptions.InternalCall)]
            set;
        }
        [DispId(8)]
        IWMPMediaCollection mediaCollection
        {
            [DispId(8), MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        [DispId(9)]
        IWMPPlaylistCollection playlistCollection
        {
            [DispId(9), MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        [DispId(11)]
        string versionInfo { [return: MarshalAs(UnmanagedType.BStr)] [DispId(11), MethodImpl(MethodImplOptions.InternalCall)] get; }
        /// <summary>
        /// launchURL carries no In attribute, but a by-value string is still marshalled only into
        /// the call.
        /// </summary>
        [DispId(12), MethodImpl(MethodImplOptions.InternalCall)]
        void launchURL([MarshalAs(UnmanagedType.BStr)] string bstrURL);
        [DispId(7)]
        IWMPNetwork network
        {
            [DispId(7), MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        [DispId(13)]
        IWMPPlaylist currentPlaylist
        {
            [return: MarshalAs(UnmanagedType.Interface)]
            [MethodImpl(MethodImplOptions.InternalCall), DispId(13)]
            get;
            [param: In]
            [param: MarshalAs(UnmanagedType.Interface)]
            [MethodImpl(MethodImplOptions.InternalCall), DispId(13)]
            set;
        }
        [DispId(14)]
        IWMPCdromCollection cdromCollection
        {
            [MethodImpl(MethodImplOptions.InternalCall), DispId(14)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        [DispId(15)]
        IWMPClosedCaption closedCaption
        {
            [DispId(15), MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        /// <summary>
        /// A bool with no MarshalAs crosses a COM interface as a two-byte VARIANT_BOOL by default.
        /// </summary>
        [DispId(0x10)]
        bool isOnline { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x10)] get; }
        [DispId(0x11)]
        IWMPError Error
        {
            [DispId(0x11), MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        [DispId(0x12)]
        string status
        {
            [MethodImpl(MethodImplOptions.InternalCall), DispId(0x12)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }
    }
    /// <summary>
    /// Each Notify member reports one event under its own DispId in the range 0x1fa5 to 0x1fb9. The
    /// ids are not in declaration order: NotifyPlaybackEnd is 0x1fab and the following
    /// NotifyStreamEnd is 0x1faa. The ids 0x1fa6, 0x1fa8, 0x1fa9 and 0x1fb2 are not assigned here.
    /// </summary>
    [Guid("397B7406-5F41-11D3-B159-00C04F79FAA6"), ComImport, TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IWMPActiveGraphEventHandler
    {
        [DispId(0x1fa5), MethodImpl(MethodImplOptions.InternalCall)]
        void NotifyGraphStateChange([In] WMPGraphState wmpgs);
        [DispId(0x1fa7), MethodImpl(MethodImplOptions.InternalCall)]
        void NotifyRateChange([In] double dRate);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x1fab)]
        void NotifyPlaybackEnd([MarshalAs(UnmanagedType.BStr)] string bstrQueuedUrl);
        [DispId(0x1faa), MethodImpl(MethodImplOptions.InternalCall)]
        void NotifyStreamEnd();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x1fac)]
        void NotifyScriptCommand([In, MarshalAs(UnmanagedType.BStr)] string bstrCommand, [In, MarshalAs(UnmanagedType.BStr)] string bstrParam);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x1fb9)]
        void NotifyEarlyScriptCommand([In, MarshalAs(UnmanagedType.BStr)] string bstrCommand, [In, MarshalAs(UnmanagedType.BStr)] string bstrParam, [In] double dTime);
        [DispId(0x1fad), MethodImpl(MethodImplOptions.InternalCall)]
        void NotifyMarkerHit([In] int lMarker);
        [DispId(0x1fae), MethodImpl(MethodImplOptions.InternalCall)]
        void NotifyGraphError([In] int lErrMajor, [In] int lErrMinor, [In, MarshalAs(UnmanagedType.BStr)] string bstrInfo);
        /// <summary>
        /// pdwFlags is passed by reference, so its value can change during the call. pfCancel is an
        /// out value that an implementation has to assign before returning.
        /// </summary>
        [DispId(0x1faf), MethodImpl(MethodImplOptions.InternalCall)]
        void NotifyAcquireCredentials([In, MarshalAs(UnmanagedType.BStr)] string bstrRealm, [In, MarshalAs(UnmanagedType.BStr)] string bstrSite, [In, Out, MarshalAs(UnmanagedType.BStr)] string bstrUser, [In, Out, MarshalAs(UnmanagedType.BStr)] string bstrPassword, [In, Out] ref uint pdwFlags, out bool pfCancel);
        /// <summary>
        /// pPostData is passed as a reference to the first byte of the post data, and
        /// dwPostDataSize holds the byte count that goes with it.
        /// </summary>
        [DispId(0x1fb0), MethodImpl(MethodImplOptions.InternalCall)]
        void NotifyLicenseDialog([In, MarshalAs(UnmanagedType.BStr)] string bstrURL, [In] ref byte pPostData, [In] uint dwPostDataSize, [In] int lResult);
        /// <summary>
        /// The answer comes back through pfResult, an out VARIANT_BOOL.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x1fb1)]
        void NotifyNeedsIndividualization(out bool pfResult);
        [DispId(0x1fb3), MethodImpl(MethodImplOptions.InternalCall)]
        void NotifyNewMetadata();
        [DispId(0x1fb4), MethodImpl(MethodImplOptions.InternalCall)]
        void NotifyNewMediaCaps();
        [DispId(0x1fb5), MethodImpl(MethodImplOptions.InternalCall)]
        void NotifyDisconnect([In] int lResult);
        /// <summary>
        /// fStarted is an int rather than a bool, so it crosses as a four-byte value, unlike fDelay
        /// in NotifyDelayClose, which crosses as a VARIANT_BOOL.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x1fb6)]
        void NotifySave([In] int fStarted, [In] int lResult);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x1fb7)]
        void NotifyDelayClose([In] bool fDelay);
        [DispId(0x1fb8), MethodImpl(MethodImplOptions.InternalCall)]
        void NotifyDVD([In] int lEventCode, [In] int lParam1, [In] int lParam2);
    }
    /// <summary>
    /// InterfaceIsIUnknown makes this interface vtable-only, with no IDispatch slots and no
    /// DispIds. Its two methods sit right after the IUnknown methods, and their order alone decides
    /// which native method runs.
    /// </summary>
    [Guid("0C733A30-2A1C-11CE-ADE5-00AA0044773D"), ComImport, InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
    public interface ISequentialStream
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        void RemoteRead(out byte pv, [In] uint cb, out uint pcbRead);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void RemoteWrite([In] ref byte pv, [In] uint cb, out uint pcbWritten);
    }
    [Guid("B196B28B-BAB4-101A-B69C-00AA00341D07"), ComImport, InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
    public interface ISpecifyPropertyPages
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        void GetPages(out tagCAUUID pPages);
    }
    /// <summary>
    /// RemoteRead and RemoteWrite are declared again at the top because the imported IStream gets
    /// no slots from ISequentialStream. Removing them would shift RemoteSeek and every later method
    /// down two slots.
    /// </summary>
    [Guid("0000000C-0000-0000-C000-000000000046"), ComImport, InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
    public interface IStream : ISequentialStream
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        void RemoteRead(out byte pv, [In] uint cb, out uint pcbRead);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void RemoteWrite([In] ref byte pv, [In] uint cb, out uint pcbWritten);
        /// <summary>
        /// Position values travel as _LARGE_INTEGER and _ULARGE_INTEGER structures passed by value,
        /// and the resulting position comes back through an out structure.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void RemoteSeek([In] _LARGE_INTEGER dlibMove, [In] uint dwOrigin, out _ULARGE_INTEGER plibNewPosition);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SetSize([In] _ULARGE_INTEGER libNewSize);
        /// <summary>
        /// The target stream here and the Clone result are typed as WMPComponentStream rather than
        /// IStream, so callers pass and receive that type.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void RemoteCopyTo([In, MarshalAs(UnmanagedType.Interface)] WMPComponentStream pstm, [In] _ULARGE_INTEGER cb, out _ULARGE_INTEGER pcbRead, out _ULARGE_INTEGER pcbWritten);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Commit([In] uint grfCommitFlags);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Revert();
        [MethodImpl(MethodImplOptions.InternalCall)]
        void LockRegion([In] _ULARGE_INTEGER libOffset, [In] _ULARGE_INTEGER cb, [In] uint dwLockType);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void UnlockRegion([In] _ULARGE_INTEGER libOffset, [In] _ULARGE_INTEGER cb, [In] uint dwLockType);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Stat(out tagSTATSTG pstatstg, [In] uint grfStatFlag);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Clone([MarshalAs(UnmanagedType.Interface)] out WMPComponentStream ppstm);
    }

    /// <summary>
    /// Each member has an explicit value from 0 to 3, so reordering or adding names keeps the
    /// numbers that stored or exchanged values depend on. PENDING_NOACTION is 0, the value a
    /// default EPendingAction takes.
    /// </summary>
    public enum EPendingAction
    {
        PENDING_NOACTION = 0,
        PENDING_OPENMEDIA = 1,
        PENDING_CLOSEMEDIA = 2,
        PENDING_OPENPLAYLIST = 3
    }
}
