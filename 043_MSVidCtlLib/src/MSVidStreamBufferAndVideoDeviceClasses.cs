/*
 * Declares .NET interop classes for COM coclasses of the video control type library: one stream
 * buffer sink, one stream buffer source, one composition segment linking that source to a video
 * renderer, and one video input and one video playback device. Each class is ComImport with extern
 * members, so creating an instance asks COM to create the object named by its Guid, and every call
 * is handled by that COM object. No managed state is kept. The sink and source also name event
 * source interfaces in double-null-terminated strings so .NET can hook up their events. Compiler
 * warnings about members hiding inherited ones are switched off for the file.
 */
#pragma warning disable 108
#pragma warning disable 114

namespace MSVidCtlLib
{
    using System.Reflection;
    using System.Runtime.InteropServices;
    using System;

    /// <summary>
    ///   <para>CoClass for MSVidStreamBufferSink.</para>
    /// </summary>
    [TypeLibType(2)]
    [Guid("9E77AAC4-35E5-42A1-BDC2-8F3FF399847C")]
    [ComSourceInterfaces("MSVidCtlLib.IMSVidStreamBufferSinkEvent\0\0")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport]
    public partial class MSVidStreamBufferSinkClass : IMSVidStreamBufferSink, MSVidStreamBufferSink, IMSVidStreamBufferSinkEvent_Event, IMSVidGraphSegment
    {
        // Methods
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0xab)]
        public virtual extern MSVidStreamBufferRecordingControl get_ReferenceRecorder([In, MarshalAs(UnmanagedType.BStr)] string pszFilename);
        /// <summary>
        /// Compares this sink with another MSVidDevice. It carries dispatch id 0x90, the same as
        /// IsEqualDevice on every other class in this file that declares it.
        /// </summary>
        [DispId(0x90)]
        public virtual extern bool IsEqualDevice([In, MarshalAs(UnmanagedType.Interface)] MSVidDevice Device);
        /// <summary>
        /// Takes no arguments and returns nothing, so its effect shows only through other members
        /// of the COM object.
        /// </summary>
        [DispId(0xb0)]
        public virtual extern void NameSetLock();

        // Interface: IMSVidGraphSegment
        public virtual extern void Build();
        public virtual extern void Decompose();
        /// <summary>
        /// The caller receives a new enumerator through the out parameter; the COM object fills it.
        /// </summary>
        public virtual extern void EnumFilters([MarshalAs(UnmanagedType.Interface)] out IEnumFilters pNewEnum);
        public virtual extern void GetClassID(out Guid pClassID);
        /// <summary>
        /// The event code and both parameters go to the COM object unchanged.
        /// </summary>
        public virtual extern void OnEventNotify(int lEventCode, [ComAliasName("MSVidCtlLib.LONG_PTR")] int lEventParm1, [ComAliasName("MSVidCtlLib.LONG_PTR")] int lEventParm2);
        public virtual extern void PostRun();
        public virtual extern void PostStop();
        public virtual extern void PreRun();
        public virtual extern void PreStop();
    }

    /// <summary>
    ///   <para>CoClass for MSVidStreamBufferSource.</para>
    /// </summary>
    [Guid("AD8E510D-217F-409B-8076-29C5E73B98E8")]
    [ComSourceInterfaces("MSVidCtlLib.IMSVidStreamBufferSourceEvent\0\0")]
    [TypeLibType(2)]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport]
    public partial class MSVidStreamBufferSourceClass : IMSVidStreamBufferSource, MSVidStreamBufferSource, IMSVidStreamBufferSourceEvent_Event, IMSVidGraphSegment
    {
        // Methods
        [DispId(0xb6)]
        public virtual extern void CurrentRatings([ComAliasName("MSVidCtlLib.EnTvRat_System")] out EnTvRat_System pEnSystem, [ComAliasName("MSVidCtlLib.EnTvRat_GenericLevel")] out EnTvRat_GenericLevel pEnRating, out int pBfEnAttr);

        /// <summary>
        /// Uses the same dispatch id, 0x90, as the sink and both device classes.
        /// </summary>
        [DispId(0x90)]
        public virtual extern bool IsEqualDevice([In, MarshalAs(UnmanagedType.Interface)] MSVidDevice Device);

        /// <summary>
        /// The argument is marshalled as a VARIANT and passed by reference, so the COM side may
        /// replace the value the caller sees.
        /// </summary>
        [DispId(0x15)]
        public virtual extern bool IsViewable([In, MarshalAs(UnmanagedType.Struct)] ref object v);

        /// <summary>
        /// Takes the same three kinds of values that CurrentRatings returns, so a triple read there
        /// can be passed straight back here.
        /// </summary>
        [DispId(0xb7)]
        public virtual extern void MaxRatingsLevel([In, ComAliasName("MSVidCtlLib.EnTvRat_System")] EnTvRat_System enSystem, [In, ComAliasName("MSVidCtlLib.EnTvRat_GenericLevel")] EnTvRat_GenericLevel enRating, [In] int lbfEnAttr);
        /// <summary>
        /// Pause, Run and Stop use dispatch ids 0x24, 0x23 and 0x25, matching the playback device
        /// class below.
        /// </summary>
        [DispId(0x24)]
        public virtual extern void Pause();
        [DispId(0x23)]
        public virtual extern void Run();
        [DispId(0x25)]
        public virtual extern void Stop();
        /// <summary>
        /// Like IsViewable, passes the VARIANT by reference, with the same dispatch id, 0x16, as
        /// View on both device classes.
        /// </summary>
        [DispId(0x16)]
        public virtual extern void View([In, MarshalAs(UnmanagedType.Struct)] ref object v);
        /// <param name="lStep"> In</param>
        [DispId(0x27)]
        public virtual extern void Step([In] int lStep);

        // Interface: IMSVidGraphSegment
        public virtual extern void Build();
        public virtual extern void Decompose();
        public virtual extern void EnumFilters([MarshalAs(UnmanagedType.Interface)] out IEnumFilters pNewEnum);
        public virtual extern void GetClassID(out Guid pClassID);
        public virtual extern void OnEventNotify(int lEventCode, [ComAliasName("MSVidCtlLib.LONG_PTR")] int lEventParm1, [ComAliasName("MSVidCtlLib.LONG_PTR")] int lEventParm2);
        public virtual extern void PostRun();
        public virtual extern void PostStop();
        public virtual extern void PreRun();
        public virtual extern void PreStop();
    }

    /// <summary>
    /// Composition segment that joins an upstream and a downstream graph segment. Unlike the
    /// classes above, it is not partial and declares no event source interface.
    /// </summary>
    [TypeLibType(2)]
    [Guid("3C4708DC-B181-46A8-8DA8-4AB0371758CD")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport]
    public class MSVidStreamBufferSourceToVideoRendererClass : IMSVidCompositionSegment, MSVidStreamBufferSourceToVideoRenderer
    {
        // Interface: MSVidStreamBufferSourceToVideoRenderer
        public virtual extern void Build();
        /// <summary>
        /// Returns the downstream segment through an out parameter.
        /// </summary>
        public virtual extern void Down([MarshalAs(UnmanagedType.Interface)] out IMSVidGraphSegment downstream);
        public virtual extern void EnumFilters([MarshalAs(UnmanagedType.Interface)] out IEnumFilters pNewEnum);
        public virtual extern void GetClassID(out Guid pClassID);
        public virtual extern void OnEventNotify(int lEventCode, [ComAliasName("MSVidCtlLib.LONG_PTR")] int lEventParm1, [ComAliasName("MSVidCtlLib.LONG_PTR")] int lEventParm2);
        /// <summary>
        /// Both segments are marshalled as COM interfaces and passed into the COM object, which
        /// does the joining.
        /// </summary>
        public virtual extern void Compose([In, MarshalAs(UnmanagedType.Interface)] IMSVidGraphSegment upstream, [In, MarshalAs(UnmanagedType.Interface)] IMSVidGraphSegment downstream);
        public virtual extern void Decompose();
        public virtual extern void PostRun();
        public virtual extern void PostStop();
        public virtual extern void PreRun();
        public virtual extern void PreStop();
        /// <summary>
        /// Returns the upstream segment through an out parameter, the counterpart of Down.
        /// </summary>
        public virtual extern void Up([MarshalAs(UnmanagedType.Interface)] out IMSVidGraphSegment upstream);
    }

    /// <summary>
    ///   <para>MSVidVideoInputDevice Class</para>
    /// </summary>
    [TypeLibType(530)]
    [Guid("95F4820B-BB3A-4E2D-BC64-5B817BC2C30E")]
    [ClassInterface(ClassInterfaceType.None)]
    [DefaultMember("Name")]
    [ComImport]
    public class MSVidVideoInputDeviceClass : IMSVidVideoInputDevice, MSVidVideoInputDevice
    {
        // Methods
        [DispId(0x90)]
        public virtual extern bool IsEqualDevice([In, MarshalAs(UnmanagedType.Interface)] MSVidDevice Device);
        /// <summary>
        /// IsViewable and View pass their VARIANT by reference, so the COM object may change the
        /// caller's value.
        /// </summary>
        [DispId(0x15)]
        public virtual extern bool IsViewable([In, MarshalAs(UnmanagedType.Struct)] ref object v);
        // Interface: MSVidVideoInputDevice
        [DispId(0x16)]
        public virtual extern void View([In, MarshalAs(UnmanagedType.Struct)] ref object v);
    }

    /// <summary>
    ///   <para>MSVidVideoPlaybackDevice Class</para>
    /// </summary>
    [Guid("1990D634-1A5E-4071-A34A-53AAFFCE9F36")]
    [TypeLibType(530)]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport]
    public class MSVidVideoPlaybackDeviceClass : IMSVidPlayback, MSVidVideoPlaybackDevice
    {
        // Methods
        [DispId(0x90)]
        public virtual extern bool IsEqualDevice([In, MarshalAs(UnmanagedType.Interface)] MSVidDevice Device);
        /// <summary>
        /// Shares dispatch id 0x15 with IsViewable on the stream buffer source and the input
        /// device.
        /// </summary>
        [DispId(0x15)]
        public virtual extern bool IsViewable([In, MarshalAs(UnmanagedType.Struct)] ref object v);
        /// <summary>
        /// Dispatch id 0x16 matches View on the source and input device classes.
        /// </summary>
        [DispId(0x16)]
        public virtual extern void View([In, MarshalAs(UnmanagedType.Struct)] ref object v);
        /// <summary>
        /// Pause, Run, Stop and Step carry the same dispatch ids as the matching members of the
        /// stream buffer source.
        /// </summary>
        [DispId(0x24)]
        public virtual extern void Pause();
        /// <summary>
        /// Run has dispatch id 0x23, the same as Run on the stream buffer source.
        /// </summary>
        [DispId(0x23)]
        public virtual extern void Run();
        /// <summary>
        /// Stop has dispatch id 0x25; Step, which follows, takes its step count as a plain int.
        /// </summary>
        [DispId(0x25)]
        public virtual extern void Stop();
        /// <param name="lStep"> In</param>
        [DispId(0x27)]
        public virtual extern void Step([In] int lStep);
    }
}
