/*
 * Declares a COM-imported class and three enums for interop. The class has no managed method
 * bodies: each extern method is marked InternalCall and tagged with a dispatch ID, and calls go
 * through the runtime to the COM object. The enums hold explicit integer codes.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace BrowseUI
{

    /// <summary>
    ///  'CoClass' playlistInfo (BB24BBFD-1EEC-422B-A397-EDBC31FB3A56)
    /// </summary>
    [Guid("BB24BBFD-1EEC-422B-A397-EDBC31FB3A56")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport()]
    [TypeLibType(2)]
    public class playlistInfoClass : playlistInfo,IPlaylistInfo
    {
        /// <summary>
        /// Returns a BSTR that is marshalled to a managed string; the index is passed in only,
        /// under dispatch ID 20.
        /// </summary>
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(20)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern string getAttributeName([In] int lIndex);

        /// <summary>
        /// The item name goes in as a BSTR and the result comes back as a BSTR, under dispatch ID
        /// 21.
        /// </summary>
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(21)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern string getItemInfo([MarshalAs(UnmanagedType.BStr)] [In] string bstrItemName);
    }

    /// <summary>
    ///  'Enum' mbOpenState
    /// </summary>
    public enum mbOpenState
    {
        /// <summary>
        /// Values run from 0 to 21 with no gaps. Because each value is explicit, reordering members
        /// keeps their numbers.
        /// </summary>
        mbosUndefined = 0,
        mbosPlaylistChanging = 1,
        mbosPlaylistLocating = 2,
        mbosPlaylistConnecting = 3,
        mbosPlaylistLoading = 4,
        mbosPlaylistOpening = 5,
        mbosPlaylistOpenNoMedia = 6,
        mbosPlaylistChanged = 7,
        mbosMediaChanging = 8,
        mbosMediaLocating = 9,
        mbosMediaConnecting = 10,
        mbosMediaLoading = 11,
        mbosMediaOpening = 12,
        mbosMediaOpen = 13,
        mbosBeginCodecAcquisition = 14,
        mbosEndCodecAcquisition = 15,
        mbosBeginLicenseAcquisition = 16,
        mbosEndLicenseAcquisition = 17,
        mbosBeginIndividualization = 18,
        mbosEndIndividualization = 19,
        mbosMediaWaiting = 20,
        mbosOpeningUnknownURL = 21,
    }

    /// <summary>
    ///  'Enum' mbPlayState
    /// </summary>
    public enum mbPlayState
    {
        /// <summary>
        /// Explicit values from 0 to 10.
        /// </summary>
        mbpsUndefined = 0,
        mbpsStopped = 1,
        mbpsPaused = 2,
        mbpsPlaying = 3,
        mbpsScanForward = 4,
        mbpsScanReverse = 5,
        mbpsBuffering = 6,
        mbpsWaiting = 7,
        mbpsMediaEnded = 8,
        mbpsTransitioning = 9,
        mbpsReady = 10,
    }

    /// <summary>
    ///  'Enum' contentProxyEvent
    /// </summary>
    public enum contentProxyEvent
    {
        /// <summary>
        /// Explicit values from 0 to 3.
        /// </summary>
        OnOpenStateChange = 0,
        OnPlayStateChange = 1,
        OnShow = 2,
        OnHide = 3,
    }
}
