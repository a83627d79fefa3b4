/*
 * Declares COM interop contracts that let managed code drive a video control's devices: input and
 * output device collections, playback, stream buffer sink and source, tuners and a window
 * rectangle. It also declares the event interfaces those objects raise, plus delegate types that
 * match each event's signature. Every interface is ComImport, so the runtime binds it by its Guid
 * to an existing COM object, and calls run in that object rather than in any managed body. No
 * method sets PreserveSig, so a failing HRESULT surfaces as a managed exception.
 */
namespace MSVidCtlLib {
    using System.Runtime.InteropServices;
    using System;
    using System.Reflection;
    
    
    /// <summary>
    /// Collection of input devices that can be walked with foreach through GetEnumerator and
    /// changed through Add and Remove.
    /// </summary>
    [ComImport()]
    [Guid("C5702CD1-9B79-11D3-B654-00C04F79498E")]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IMSVidInputDevices : System.Collections.IEnumerable {
        
        /// <summary>
        /// DispId -4 is the standard new-enum dispatch id. The custom marshaler wraps the returned
        /// COM enumerator in an IEnumerator, and new hides IEnumerable.GetEnumerator so that
        /// foreach over this interface reaches the COM object.
        /// </summary>
        [DispId(-4)]
        [TypeLibFunc(TypeLibFuncFlags.FRestricted | TypeLibFuncFlags.FHidden)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalTypeRef=typeof(System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler))]
        new System.Collections.IEnumerator GetEnumerator();
        
        /// <summary>
        /// The device is marshaled as an interface pointer, so the argument must be a COM-backed
        /// object of that type.
        /// </summary>
        [DispId(-553)]
        void Add([In(), MarshalAs(UnmanagedType.Interface)] MSVidInputDevice pDB);
        
        /// <summary>
        /// v is marshaled as a VARIANT, so any value convertible to one can be passed; which kinds
        /// of value are accepted is decided by the COM object.
        /// </summary>
        [DispId(-555)]
        void Remove([In(), MarshalAs(UnmanagedType.Struct)] object v);
    }
    
    /// <summary>
    /// DefaultMember names Name as the default member that late-bound callers reach when they use
    /// the object without a member name.
    /// </summary>
    [ComImport()]
    [Guid("37B03546-A4C8-11D2-B634-00C04F79498E")]
    [DefaultMember("Name")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IMSVidOutputDevice : IMSVidDevice {
        
        /// <summary>
        /// Repeated with DispId 144 so that late-bound calls through this interface reach the same
        /// dispatch member. The bool result is marshaled as a VARIANT_BOOL by default in COM
        /// interop.
        /// </summary>
        [DispId(144)]
        bool IsEqualDevice([In(), MarshalAs(UnmanagedType.Interface)] MSVidDevice Device);
    }
    
    [ComImport()]
    [TypeLibType(TypeLibTypeFlags.FOleAutomation | TypeLibTypeFlags.FDispatchable)]
    [DefaultMember("StateChange")]
    [Guid("2E6A14E2-571C-11D3-B652-00C04F79498E")]
    public interface IMSVidOutputDeviceEvent : IMSVidDeviceEvent {
        
        /// <summary>
        /// The device comes with its old and new states as plain ints; no enum type limits their
        /// values here.
        /// </summary>
        void StateChange([In(), MarshalAs(UnmanagedType.Interface)] MSVidDevice lpd, [In()] int oldState, [In()] int newState);
    }
    
    /// <summary>
    /// Mirrors the input collection, except that Add takes an MSVidOutput.
    /// </summary>
    [ComImport()]
    [Guid("C5702CD2-9B79-11D3-B654-00C04F79498E")]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IMSVidOutputDevices : System.Collections.IEnumerable {
        
        [DispId(-4)]
        [TypeLibFunc(TypeLibFuncFlags.FRestricted | TypeLibFuncFlags.FHidden)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalTypeRef=typeof(System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler))]
        new System.Collections.IEnumerator GetEnumerator();
        
        [DispId(-553)]
        void Add([In(), MarshalAs(UnmanagedType.Interface)] MSVidOutput pDB);
        
        [DispId(-555)]
        void Remove([In(), MarshalAs(UnmanagedType.Struct)] object v);
    }
    
    /// <summary>
    /// Declaration order fixes the vtable slot order for these dual interfaces, so reordering or
    /// inserting members shifts every later slot and breaks calls. The same holds for each
    /// interface here.
    /// </summary>
    [ComImport()]
    [Guid("37B03538-A4C8-11D2-B634-00C04F79498E")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IMSVidPlayback : IMSVidInputDevice {
        
        [DispId(144)]
        bool IsEqualDevice([In(), MarshalAs(UnmanagedType.Interface)] MSVidDevice Device);
        
        /// <summary>
        /// IsViewable and View both take v by ref as a VARIANT, so the COM object may replace the
        /// caller's value when the call returns.
        /// </summary>
        [DispId(21)]
        bool IsViewable([In(), MarshalAs(UnmanagedType.Struct)] ref object v);
        
        [DispId(22)]
        void View([In(), MarshalAs(UnmanagedType.Struct)] ref object v);
        
        [DispId(35)]
        void Run();
        
        [DispId(36)]
        void Pause();
        
        [DispId(37)]
        void Stop();
        
        /// <summary>
        /// lStep is passed by value as a 32-bit int; its meaning and allowed range are left to the
        /// COM object.
        /// </summary>
        [DispId(39)]
        void Step([In()] int lStep);
    }
    
    [ComImport()]
    [TypeLibType(TypeLibTypeFlags.FOleAutomation | TypeLibTypeFlags.FDispatchable)]
    [Guid("37B0353B-A4C8-11D2-B634-00C04F79498E")]
    public interface IMSVidPlaybackEvent : IMSVidInputDeviceEvent {
        
        void EndOfMedia([In(), MarshalAs(UnmanagedType.Interface)] MSVidVideoPlaybackDevice lpd);
    }
    
    /// <summary>
    /// Three delegate types follow with identical signatures. Each has ComVisible(false), so it
    /// stays hidden from COM, and a handler of one type cannot be assigned to another type without
    /// an explicit conversion.
    /// </summary>
    [ComVisible(false)]
    public delegate void IMSVidPlaybackEvent_EndOfMediaEventHandler([In(), MarshalAs(UnmanagedType.Interface)] MSVidVideoPlaybackDevice lpd);
    
    [ComVisible(false)]
    public delegate void IMSVidPlaybackEvent_EndOfMediaEventHandler_2([In(), MarshalAs(UnmanagedType.Interface)] MSVidVideoPlaybackDevice lpd);
    
    [ComVisible(false)]
    public delegate void IMSVidPlaybackEvent_EndOfMediaEventHandler_3([In(), MarshalAs(UnmanagedType.Interface)] MSVidVideoPlaybackDevice lpd);
    
    /// <summary>
    /// ComConversionLoss marks that some type library information was lost when this interface was
    /// imported. Without FDual, none of its members carry a DispId.
    /// </summary>
    [ComImport()]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [Guid("7F5000A6-A440-47CA-8ACC-C0E75531A2C2")]
    [ComConversionLoss()]
    public interface IMSVidRect {
        
        /// <summary>
        /// SpecialName gives get_HWnd and set_HWnd accessor names, but no C# property wraps them,
        /// so callers invoke the methods directly. The getter returns the handle as a raw IntPtr.
        /// </summary>
        [System.Runtime.CompilerServices.SpecialName]
        [return: ComAliasName("MSVidCtlLib.wireHWND")]
        IntPtr get_HWnd();
        
        /// <summary>
        /// The setter takes a _RemotableHandle by reference instead of an IntPtr. A caller must
        /// fill that struct and pass it with ref, so the getter's result cannot be handed straight
        /// back here.
        /// </summary>
        [System.Runtime.CompilerServices.SpecialName]
        void set_HWnd([In()] [ComAliasName("MSVidCtlLib.wireHWND")] ref _RemotableHandle HWndVal);
    }
    
    [ComImport()]
    [Guid("159DBB45-CD1B-4DAB-83EA-5CB1F4F21D07")]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IMSVidStreamBufferSink : IMSVidOutputDevice {
        
        [DispId(144)]
        bool IsEqualDevice([In(), MarshalAs(UnmanagedType.Interface)] MSVidDevice Device);
        
        /// <summary>
        /// Takes a file name as a BSTR and returns a recording control. As an accessor with an
        /// argument it acts as an indexed property getter in COM terms, but it is called here as a
        /// method.
        /// </summary>
        [DispId(171)]
        [System.Runtime.CompilerServices.SpecialName]
        [return: MarshalAs(UnmanagedType.Interface)]
        MSVidStreamBufferRecordingControl get_ReferenceRecorder([In(), MarshalAs(UnmanagedType.BStr)] string pszFilename);
        
        [DispId(176)]
        void NameSetLock();
    }
    
    /// <summary>
    /// Adds certificate success, certificate failure and write failure notifications to the
    /// inherited StateChange, and none of the three takes an argument.
    /// </summary>
    [ComImport()]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FOleAutomation | TypeLibTypeFlags.FDispatchable)]
    [DefaultMember("StateChange")]
    [Guid("F798A36B-B05B-4BBE-9703-EAEA7D61CD51")]
    public interface IMSVidStreamBufferSinkEvent : IMSVidOutputDeviceEvent {
        
        void StateChange([In(), MarshalAs(UnmanagedType.Interface)] MSVidDevice lpd, [In()] int oldState, [In()] int newState);
        
        void CertificateFailure();
        
        void CertificateSuccess();
        
        void WriteFailure();
    }
    
    /// <summary>
    /// One parameterless delegate per argument-free sink notification declared above.
    /// </summary>
    [ComVisible(false)]
    public delegate void IMSVidStreamBufferSinkEvent_CertificateFailureEventHandler();
    
    [ComVisible(false)]
    public delegate void IMSVidStreamBufferSinkEvent_CertificateSuccessEventHandler();
    
    [ComVisible(false)]
    public delegate void IMSVidStreamBufferSinkEvent_WriteFailureEventHandler();
    
    /// <summary>
    /// Repeats the playback members under their original DispIds 21, 22, 35 to 37, 39 and 144, and
    /// adds two ratings methods at 182 and 183.
    /// </summary>
    [ComImport()]
    [Guid("EB0C8CF9-6950-4772-87B1-47D11CF3A02F")]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IMSVidStreamBufferSource : IMSVidFilePlayback {
        
        [DispId(144)]
        bool IsEqualDevice([In(), MarshalAs(UnmanagedType.Interface)] MSVidDevice Device);
        
        [DispId(21)]
        bool IsViewable([In(), MarshalAs(UnmanagedType.Struct)] ref object v);
        
        [DispId(22)]
        void View([In(), MarshalAs(UnmanagedType.Struct)] ref object v);
        
        [DispId(35)]
        void Run();
        
        [DispId(36)]
        void Pause();
        
        [DispId(37)]
        void Stop();
        
        [DispId(39)]
        void Step([In()] int lStep);
        
        /// <summary>
        /// Reports the current rating through three out parameters: a rating system, a generic
        /// level and an int attribute value. The COM object writes all three, so whatever the
        /// caller held before is ignored.
        /// </summary>
        [DispId(182)]
        void CurrentRatings([ComAliasName("MSVidCtlLib.EnTvRat_System")] out EnTvRat_System pEnSystem, [ComAliasName("MSVidCtlLib.EnTvRat_GenericLevel")] out EnTvRat_GenericLevel pEnRating, out int pBfEnAttr);
        
        /// <summary>
        /// Takes the same three values as CurrentRatings, in the same order, but as inputs that set
        /// the maximum level.
        /// </summary>
        [DispId(183)]
        void MaxRatingsLevel([In()] [ComAliasName("MSVidCtlLib.EnTvRat_System")] EnTvRat_System enSystem, [In()] [ComAliasName("MSVidCtlLib.EnTvRat_GenericLevel")] EnTvRat_GenericLevel enRating, [In()] int lbfEnAttr);
    }
    
    [ComImport()]
    [Guid("50CE8A7D-9C28-4DA8-9042-CDFA7116F979")]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FOleAutomation | TypeLibTypeFlags.FDispatchable)]
    public interface IMSVidStreamBufferSourceEvent : IMSVidFilePlaybackEvent {
        
        void EndOfMedia([In(), MarshalAs(UnmanagedType.Interface)] MSVidVideoPlaybackDevice lpd);
        
        void CertificateFailure();
        
        void CertificateSuccess();
        
        void RatingsBlocked();
        
        void RatingsUnblocked();
        
        void RatingsChanged();
        
        /// <summary>
        /// Two ints whose names mark them as milliseconds: the offset in the stream and the size of
        /// the hole.
        /// </summary>
        void TimeHole([In()] int StreamOffsetMS, [In()] int SizeMS);
        
        void StaleDataRead();
        
        void ContentBecomingStale();
        
        void StaleFileDeleted();
    }
    
    [ComVisible(false)]
    public delegate void IMSVidStreamBufferSourceEvent_CertificateFailureEventHandler();
    
    [ComVisible(false)]
    public delegate void IMSVidStreamBufferSourceEvent_CertificateSuccessEventHandler();
    
    [ComVisible(false)]
    public delegate void IMSVidStreamBufferSourceEvent_ContentBecomingStaleEventHandler();
    
    [ComVisible(false)]
    public delegate void IMSVidStreamBufferSourceEvent_RatingsBlockedEventHandler();
    
    [ComVisible(false)]
    public delegate void IMSVidStreamBufferSourceEvent_RatingsChangedEventHandler();
    
    [ComVisible(false)]
    public delegate void IMSVidStreamBufferSourceEvent_RatingsUnblockedEventHandler();
    
    [ComVisible(false)]
    public delegate void IMSVidStreamBufferSourceEvent_StaleDataReadEventHandler();
    
    [ComVisible(false)]
    public delegate void IMSVidStreamBufferSourceEvent_StaleFileDeletedEventHandler();
    
    /// <summary>
    /// Of the source-event delegates, only the TimeHole delegate carries arguments, matching its
    /// event method; the rest take none.
    /// </summary>
    [ComVisible(false)]
    public delegate void IMSVidStreamBufferSourceEvent_TimeHoleEventHandler([In()] int StreamOffsetMS, [In()] int SizeMS);
    
    [ComImport()]
    [Guid("1C15D47D-911D-11D2-B632-00C04F79498E")]
    [DefaultMember("Name")]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IMSVidTuner : IMSVidVideoInputDevice {
        
        [DispId(144)]
        bool IsEqualDevice([In(), MarshalAs(UnmanagedType.Interface)] MSVidDevice Device);
        
        [DispId(21)]
        bool IsViewable([In(), MarshalAs(UnmanagedType.Struct)] ref object v);
        
        [DispId(22)]
        void View([In(), MarshalAs(UnmanagedType.Struct)] ref object v);
    }
    
    /// <summary>
    /// TuneChanged hands back the device as an MSVidBDATunerDevice interface pointer.
    /// </summary>
    [ComImport()]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FOleAutomation | TypeLibTypeFlags.FDispatchable)]
    [Guid("1C15D485-911D-11D2-B632-00C04F79498E")]
    public interface IMSVidTunerEvent : IMSVidInputDeviceEvent {
        
        void TuneChanged([In(), MarshalAs(UnmanagedType.Interface)] MSVidBDATunerDevice lpd);
    }
    
    /// <summary>
    /// Two distinct delegate types share the TuneChanged signature, so a handler of one type is not
    /// assignable to the other.
    /// </summary>
    [ComVisible(false)]
    public delegate void IMSVidTunerEvent_TuneChangedEventHandler([In(), MarshalAs(UnmanagedType.Interface)] MSVidBDATunerDevice lpd);
    
    [ComVisible(false)]
    public delegate void IMSVidTunerEvent_TuneChangedEventHandler_2([In(), MarshalAs(UnmanagedType.Interface)] MSVidBDATunerDevice lpd);
    
    /// <summary>
    /// Base for video input devices such as the tuner above; it repeats IsEqualDevice, IsViewable
    /// and View under DispIds 144, 21 and 22.
    /// </summary>
    [ComImport()]
    [Guid("1C15D47F-911D-11D2-B632-00C04F79498E")]
    [DefaultMember("Name")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IMSVidVideoInputDevice : IMSVidInputDevice {
        
        [DispId(144)]
        bool IsEqualDevice([In(), MarshalAs(UnmanagedType.Interface)] MSVidDevice Device);
        
        [DispId(21)]
        bool IsViewable([In(), MarshalAs(UnmanagedType.Struct)] ref object v);
        
        [DispId(22)]
        void View([In(), MarshalAs(UnmanagedType.Struct)] ref object v);
    }
}
