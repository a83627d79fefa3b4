/*
 * Exposes creatable COM classes of the video control library to managed code as runtime-callable
 * wrappers. Each class carries the GUID of its COM class, and every method is an extern stub whose
 * call the runtime forwards to the underlying COM object, so no managed logic runs here. The file
 * playback device is both a device and a graph segment and raises events through its source
 * interface. Five composition segments share the same segment members plus Compose, Up and Down,
 * and two collections can be walked with foreach. Any call ordering, argument checking or shared
 * state lives in the COM objects, and a failing HRESULT reaches managed code as an exception.
 */
#pragma warning disable 1591

namespace MSVidCtlLib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, Guid("37B0353C-A4C8-11D2-B634-00C04F79498E"), ClassInterface(ClassInterfaceType.None), ComSourceInterfaces("MSVidCtlLib.IMSVidFilePlaybackEvent\0\0"), TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public partial class MSVidFilePlaybackDeviceClass : IMSVidFilePlayback, MSVidFilePlaybackDevice, IMSVidFilePlaybackEvent_Event, IMSVidGraphSegment
    {
        /// <summary>
        /// Hands the other device to the COM object, which decides equality. The bool result is
        /// marshaled back from the COM boolean type. DispId 0x90 is the dispatch ID that late-bound
        /// callers use, and MSVidInputDeviceClass and MSVidOutputClass use the same ID for this
        /// member.
        /// </summary>
        [DispId(0x90), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool IsEqualDevice([In, MarshalAs(UnmanagedType.Interface)] MSVidDevice Device);
        /// <summary>
        /// The argument crosses as a VARIANT passed by reference because of the Struct marshaling.
        /// Any kind of value can therefore be offered, and the COM object alone decides whether it
        /// is viewable. MSVidInputDeviceClass uses the same dispatch IDs 0x15 and 0x16 for this
        /// pair.
        /// </summary>
        [DispId(0x15), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool IsViewable([In, MarshalAs(UnmanagedType.Struct)] ref object v);
        /// <summary>
        /// Sends the same VARIANT as IsViewable. Calling IsViewable first lets a caller test a
        /// value before asking for it to be viewed, but nothing in the managed wrapper requires
        /// that order.
        /// </summary>
        [DispId(0x16), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void View([In, MarshalAs(UnmanagedType.Struct)] ref object v);
        /// <summary>
        /// Run, Pause and Stop take no arguments. State changes and any rejection of an invalid
        /// transition happen inside the COM object and surface here only as an exception.
        /// </summary>
        [DispId(0x23), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Run();
        [DispId(0x24), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Pause();
        [DispId(0x25), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Stop();
        /// <summary>
        /// The step count crosses as a plain 32-bit int. Any range or sign check, for example on
        /// zero or a negative count, is left to the COM object.
        /// </summary>
        [DispId(0x27), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Step([In] int lStep);
        /// <summary>
        /// From here the members carry no DispId attribute and have the same signatures, in the
        /// same order, as the segment members of the composition classes below. Code that drives
        /// segments through IMSVidGraphSegment can therefore treat the playback device and those
        /// segments alike. GetClassID returns the COM class GUID through an out parameter.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void GetClassID(out Guid pClassID);
        /// <summary>
        /// Returns a new filter enumerator through the out parameter. Which filters it lists is
        /// determined by the COM object.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void EnumFilters([MarshalAs(UnmanagedType.Interface)] out IEnumFilters pNewEnum);
        /// <summary>
        /// Build, the Pre and Post members and Decompose are bare forwards. The wrapper enforces no
        /// order among them, so any sequence the segment needs must be kept by the caller or
        /// checked by the COM object.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Build();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void PreRun();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void PostRun();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void PreStop();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void PostStop();
        /// <summary>
        /// Delivers an event code with two parameters. The parameters are tagged with the LONG_PTR
        /// alias from the type library but travel as 32-bit ints.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void OnEventNotify(int lEventCode, [System.Runtime.InteropServices.ComAliasName("MSVidCtlLib.LONG_PTR")] int lEventParm1, [System.Runtime.InteropServices.ComAliasName("MSVidCtlLib.LONG_PTR")] int lEventParm2);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Decompose();
    }

    /// <summary>
    /// A composition segment. Constructing it with new makes the runtime create the COM object
    /// registered under this GUID. Because ClassInterfaceType.None is set, the class is reached
    /// only through the interfaces it lists.
    /// </summary>
    [ComImport, Guid("CC23F537-18D4-4ECE-93BD-207A84726979"), TypeLibType(TypeLibTypeFlags.FCanCreate), ClassInterface(ClassInterfaceType.None)]
    public class MSVidFilePlaybackToAudioRendererClass : IMSVidCompositionSegment, MSVidFilePlaybackToAudioRenderer
    {
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void GetClassID(out Guid pClassID);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void EnumFilters([MarshalAs(UnmanagedType.Interface)] out IEnumFilters pNewEnum);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Build();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void PreRun();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void PostRun();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void PreStop();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void PostStop();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void OnEventNotify(int lEventCode, [System.Runtime.InteropServices.ComAliasName("MSVidCtlLib.LONG_PTR")] int lEventParm1, [System.Runtime.InteropServices.ComAliasName("MSVidCtlLib.LONG_PTR")] int lEventParm2);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Decompose();
        /// <summary>
        /// Passes two existing segments to the COM object to be joined, upstream first and
        /// downstream second. Swapping the arguments hands them over in the other roles, because
        /// the wrapper does not check them.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Compose([In, MarshalAs(UnmanagedType.Interface)] IMSVidGraphSegment upstream, [In, MarshalAs(UnmanagedType.Interface)] IMSVidGraphSegment downstream);
        /// <summary>
        /// Up and Down hand back, through out parameters, the segments this composition holds on
        /// each side. What is returned before Compose has run is up to the COM object.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Up([MarshalAs(UnmanagedType.Interface)] out IMSVidGraphSegment upstream);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Down([MarshalAs(UnmanagedType.Interface)] out IMSVidGraphSegment downstream);
    }

    /// <summary>
    /// A second composition segment with the same members and signatures as the audio one; only its
    /// GUID, and so the COM class created, differs.
    /// </summary>
    [ComImport, ClassInterface(ClassInterfaceType.None), Guid("B401C5EB-8457-427F-84EA-A4D2363364B0"), TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class MSVidFilePlaybackToVideoRendererClass : IMSVidCompositionSegment, MSVidFilePlaybackToVideoRenderer
    {
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void GetClassID(out Guid pClassID);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void EnumFilters([MarshalAs(UnmanagedType.Interface)] out IEnumFilters pNewEnum);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Build();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void PreRun();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void PostRun();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void PreStop();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void PostStop();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void OnEventNotify(int lEventCode, [System.Runtime.InteropServices.ComAliasName("MSVidCtlLib.LONG_PTR")] int lEventParm1, [System.Runtime.InteropServices.ComAliasName("MSVidCtlLib.LONG_PTR")] int lEventParm2);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Decompose();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Compose([In, MarshalAs(UnmanagedType.Interface)] IMSVidGraphSegment upstream, [In, MarshalAs(UnmanagedType.Interface)] IMSVidGraphSegment downstream);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Up([MarshalAs(UnmanagedType.Interface)] out IMSVidGraphSegment upstream);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Down([MarshalAs(UnmanagedType.Interface)] out IMSVidGraphSegment downstream);
    }

    /// <summary>
    /// A composition segment under its own GUID with the standard segment members. It adds no
    /// members beyond those and gives no other hint of what it joins.
    /// </summary>
    [ComImport, ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FCanCreate), Guid("2764BCE5-CC39-11D2-B639-00C04F79498E")]
    public class MSVidGenericCompositeClass : IMSVidCompositionSegment, MSVidGenericComposite
    {
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void GetClassID(out Guid pClassID);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void EnumFilters([MarshalAs(UnmanagedType.Interface)] out IEnumFilters pNewEnum);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Build();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void PreRun();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void PostRun();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void PreStop();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void PostStop();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void OnEventNotify(int lEventCode, [System.Runtime.InteropServices.ComAliasName("MSVidCtlLib.LONG_PTR")] int lEventParm1, [System.Runtime.InteropServices.ComAliasName("MSVidCtlLib.LONG_PTR")] int lEventParm2);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Decompose();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Compose([In, MarshalAs(UnmanagedType.Interface)] IMSVidGraphSegment upstream, [In, MarshalAs(UnmanagedType.Interface)] IMSVidGraphSegment downstream);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Up([MarshalAs(UnmanagedType.Interface)] out IMSVidGraphSegment upstream);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Down([MarshalAs(UnmanagedType.Interface)] out IMSVidGraphSegment downstream);
    }

    /// <summary>
    /// A wrapper for an input device whose type-library flags mark it hidden and restricted from
    /// browsers. DefaultMember names Name, which reflection and late binding treat as the default
    /// member. It exposes only the three device members that the playback device also has, with
    /// matching dispatch IDs.
    /// </summary>
    [System.Reflection.DefaultMember("Name"), ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FCanCreate|TypeLibTypeFlags.FHidden|TypeLibTypeFlags.FRestricted), ComImport, Guid("AC1972F2-138A-4CA3-90DA-AE51112EDA28")]
    public class MSVidInputDeviceClass : IMSVidInputDevice, MSVidInputDevice
    {
        [DispId(0x90), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool IsEqualDevice([In, MarshalAs(UnmanagedType.Interface)] MSVidDevice Device);
        [DispId(0x15), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool IsViewable([In, MarshalAs(UnmanagedType.Struct)] ref object v);
        [DispId(0x16), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void View([In, MarshalAs(UnmanagedType.Struct)] ref object v);
    }

    /// <summary>
    /// A collection of input devices. Implementing IEnumerable lets foreach walk the items the COM
    /// object holds.
    /// </summary>
    [ComImport, Guid("C5702CCC-9B79-11D3-B654-00C04F79498E"), ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class MSVidInputDevicesClass : IMSVidInputDevices, MSVidInputDevices, System.Collections.IEnumerable
    {
        /// <summary>
        /// DispId -4 is the standard dispatch ID for a new enumerator. The custom marshaler wraps
        /// the COM enumerator as a managed IEnumerator, so each element arrives as an object and
        /// must be cast.
        /// </summary>
        [DispId(-4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc((short) 0x41)][return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalCookie="", MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
        /// <summary>
        /// Adds one input device to the COM-held collection. Rules on duplicates or null are
        /// enforced, if at all, by the COM object.
        /// </summary>
        [DispId(-553), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Add([In, MarshalAs(UnmanagedType.Interface)] MSVidInputDevice pDB);
        /// <summary>
        /// The key crosses as a VARIANT by value. The COM object decides how to interpret it and
        /// what happens when nothing matches.
        /// </summary>
        [DispId(-555), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Remove([In, MarshalAs(UnmanagedType.Struct)] object v);
    }

    /// <summary>
    /// Another composition segment with the standard members, created from its own GUID.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FCanCreate), ComImport, Guid("6AD28EE1-5002-4E71-AAF7-BD077907B1A4")]
    public class MSVidMPEG2DecoderToClosedCaptioningClass : IMSVidCompositionSegment, MSVidMPEG2DecoderToClosedCaptioning
    {
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void GetClassID(out Guid pClassID);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void EnumFilters([MarshalAs(UnmanagedType.Interface)] out IEnumFilters pNewEnum);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Build();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void PreRun();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void PostRun();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void PreStop();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void PostStop();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void OnEventNotify(int lEventCode, [System.Runtime.InteropServices.ComAliasName("MSVidCtlLib.LONG_PTR")] int lEventParm1, [System.Runtime.InteropServices.ComAliasName("MSVidCtlLib.LONG_PTR")] int lEventParm2);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Decompose();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Compose([In, MarshalAs(UnmanagedType.Interface)] IMSVidGraphSegment upstream, [In, MarshalAs(UnmanagedType.Interface)] IMSVidGraphSegment downstream);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Up([MarshalAs(UnmanagedType.Interface)] out IMSVidGraphSegment upstream);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Down([MarshalAs(UnmanagedType.Interface)] out IMSVidGraphSegment downstream);
    }

    /// <summary>
    /// A hidden, restricted output wrapper with Name as its default member. Unlike the input device
    /// it exposes only IsEqualDevice, again with dispatch ID 0x90.
    /// </summary>
    [System.Reflection.DefaultMember("Name"), ComImport, TypeLibType(TypeLibTypeFlags.FCanCreate|TypeLibTypeFlags.FHidden|TypeLibTypeFlags.FRestricted), ClassInterface(ClassInterfaceType.None), Guid("87EB890D-03AD-4E9D-9866-376E5EC572ED")]
    public class MSVidOutputClass : IMSVidOutputDevice, MSVidOutput
    {
        [DispId(0x90), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool IsEqualDevice([In, MarshalAs(UnmanagedType.Interface)] MSVidDevice Device);
    }

    /// <summary>
    /// A collection of output devices that mirrors the input collection: the same enumerator, Add
    /// and Remove dispatch IDs, but its items are output devices.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FCanCreate), Guid("C5702CCD-9B79-11D3-B654-00C04F79498E"), ClassInterface(ClassInterfaceType.None)]
    public class MSVidOutputDevicesClass : IMSVidOutputDevices, MSVidOutputDevices, System.Collections.IEnumerable
    {
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(-4), TypeLibFunc((short) 0x41)][return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalCookie="", MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
        /// <summary>
        /// Accepts only an MSVidOutput, so an input device cannot be added to this collection at
        /// compile time.
        /// </summary>
        [DispId(-553), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Add([In, MarshalAs(UnmanagedType.Interface)] MSVidOutput pDB);
        [DispId(-555), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Remove([In, MarshalAs(UnmanagedType.Struct)] object v);
    }

    /// <summary>
    /// A hidden, restricted wrapper whose only members shown are a window-handle property pair,
    /// written as SpecialName accessor methods.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FCanCreate|TypeLibTypeFlags.FHidden|TypeLibTypeFlags.FRestricted), Guid("CB4276E6-7D5F-4CF1-9727-629C5E6DB6AE"), ComConversionLoss, ComImport]
    public class MSVidRectClass : IMSVidRect, MSVidRect
    {
        /// <summary>
        /// The getter returns the window handle as an IntPtr, tagged with the wireHWND alias.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName][return: System.Runtime.InteropServices.ComAliasName("MSVidCtlLib.wireHWND")]
        public virtual extern IntPtr get_HWnd();
        /// <summary>
        /// The setter takes a _RemotableHandle by reference rather than an IntPtr. A handle read
        /// from the getter therefore has to be placed in that structure before it can be written
        /// back.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
        public virtual extern void set_HWnd([In, System.Runtime.InteropServices.ComAliasName("MSVidCtlLib.wireHWND")] ref _RemotableHandle HWndVal);
    }

    /// <summary>
    /// A composition segment with the standard members, created from its own GUID.
    /// </summary>
    [ComImport, Guid("9193A8F9-0CBA-400E-AA97-EB4709164576"), ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class MSVidSBESourceToCCClass : IMSVidCompositionSegment, MSVidSBESourceToCC
    {
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void GetClassID(out Guid pClassID);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void EnumFilters([MarshalAs(UnmanagedType.Interface)] out IEnumFilters pNewEnum);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Build();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void PreRun();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void PostRun();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void PreStop();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void PostStop();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void OnEventNotify(int lEventCode, [System.Runtime.InteropServices.ComAliasName("MSVidCtlLib.LONG_PTR")] int lEventParm1, [System.Runtime.InteropServices.ComAliasName("MSVidCtlLib.LONG_PTR")] int lEventParm2);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Decompose();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Compose([In, MarshalAs(UnmanagedType.Interface)] IMSVidGraphSegment upstream, [In, MarshalAs(UnmanagedType.Interface)] IMSVidGraphSegment downstream);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Up([MarshalAs(UnmanagedType.Interface)] out IMSVidGraphSegment upstream);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Down([MarshalAs(UnmanagedType.Interface)] out IMSVidGraphSegment downstream);
    }

    /// <summary>
    /// The values are fixed at 0, 1 and 2 rather than left implicit. Casting any other integer to
    /// this enum still succeeds in C# and yields an unnamed value, so code switching on it should
    /// handle a default case.
    /// </summary>
    public enum MSVidSegmentType
    {
        MSVidSEG_SOURCE = 0,
        MSVidSEG_XFORM = 1,
        MSVidSEG_DEST = 2
    }
}
#pragma warning restore 1591
