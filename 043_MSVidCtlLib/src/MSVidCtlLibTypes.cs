namespace MSVidCtlLib
{
    using System;
    using System.Collections;
    using System.Reflection;
    using System.Runtime.InteropServices;

    // The interfaces below are only handed on by this part's members; the code calls none of their
    // members and gives no Guid for them.
    public interface IEnumComponents
    {
    }

    public interface IEnumFilters
    {
    }

    public interface IEnumGUID
    {
    }

    public interface IEnumMSVidGraphSegment
    {
    }

    public interface IEnumMoniker
    {
    }

    public interface IEnumPins
    {
    }

    public interface IEnumString
    {
    }

    public interface IFilterGraph
    {
    }

    public interface IGraphBuilder
    {
    }

    public interface ILocator
    {
    }

    public interface IMediaFilter
    {
    }

    public interface MSVidStreamBufferRecordingControl
    {
    }

    public interface IPin
    {
    }

    public interface IReferenceClock
    {
    }

    public interface IRunningObjectTable
    {
    }

    // The base of the playback and tuner event interfaces; the code gives it no Guid and no events.
    public interface IMSVidInputDeviceEvent
    {
    }

    // IPersist and ISequentialStream as the copies in 087_VALLAVIK and 034_WMPCore give them.
    [ComImport]
    [Guid("0000010C-0000-0000-C000-000000000046")]
    [InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
    public interface IPersist
    {
        void GetClassID(out Guid pClassID);
    }

    [ComImport]
    [Guid("0C733A30-2A1C-11CE-ADE5-00AA0044773D")]
    [InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
    public interface ISequentialStream
    {
    }

    // Parameters of IBindCtx's bind options and IStream.Stat; the code reads none of their fields.
    public struct tagBIND_OPTS2
    {
    }

    public struct tagSTATSTG
    {
    }

    // The default interfaces of the classes below: the code gives no Guid for them, and their
    // members are the ones their classes implement, with the same DispIds.
    public interface IMSVidAnalogTuner
    {
        [DispId(0x90)]
        bool IsEqualDevice([In, MarshalAs(UnmanagedType.Interface)] MSVidDevice Device);
        [DispId(0x15)]
        bool IsViewable([In, MarshalAs(UnmanagedType.Struct)] ref object v);
        [DispId(0x16)]
        void View([In, MarshalAs(UnmanagedType.Struct)] ref object v);
        [DispId(13)]
        bool ChannelAvailable([In] int nChannel, out int SignalStrength);
    }

    public interface IMSVidAudioRenderer
    {
        [DispId(0x90)]
        bool IsEqualDevice([In, MarshalAs(UnmanagedType.Interface)] MSVidDevice Device);
    }

    public interface IMSVidAudioRendererDevices : IEnumerable
    {
        [TypeLibFunc(TypeLibFuncFlags.FRestricted | TypeLibFuncFlags.FHidden), DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new IEnumerator GetEnumerator();
        [DispId(-553)]
        void Add([In, MarshalAs(UnmanagedType.Interface)] MSVidAudioRenderer pDB);
        [DispId(-555)]
        void Remove([In, MarshalAs(UnmanagedType.Struct)] object v);
    }

    public interface IMSVidXDS
    {
        [DispId(144)]
        bool IsEqualDevice([In, MarshalAs(UnmanagedType.Interface)] MSVidDevice Device);
    }

    public interface IMSEventBinder
    {
        [DispId(24)]
        int Bind([In, MarshalAs(UnmanagedType.IDispatch)] object pEventObject, [In, MarshalAs(UnmanagedType.BStr)] string EventName, [In, MarshalAs(UnmanagedType.BStr)] string EventHandler);
        [DispId(23)]
        void Unbind([In] uint CancelCookie);
    }

    // The coclass interfaces carry the Guid of their default interface where the code gives one;
    // without a Guid they can't be ComImport, so they can't create their class either.
    [ComImport]
    [CoClass(typeof(MSVidClosedCaptioningClass))]
    [Guid("E00CB864-A029-4310-9987-A873F5887D97")]
    public interface MSVidClosedCaptioning : IMSVidClosedCaptioning2
    {
    }

    [ComImport]
    [CoClass(typeof(MSVidCtlClass))]
    [Guid("B0EDF162-910A-11D2-B632-00C04F79498E")]
    public interface MSVidCtl : IMSVidCtl, _IMSVidCtlEvents_Event
    {
    }

    [ComImport]
    [CoClass(typeof(MSVidDataServicesClass))]
    [Guid("334125C1-77E5-11D3-B653-00C04F79498E")]
    public interface MSVidDataServices : IMSVidDataServices
    {
    }

    [ComImport]
    [CoClass(typeof(MSVidDataServicesToStreamBufferSinkClass))]
    [Guid("1C15D483-911D-11D2-B632-00C04F79498E")]
    public interface MSVidDataServicesToStreamBufferSink : IMSVidCompositionSegment
    {
    }

    [ComImport]
    [CoClass(typeof(MSVidDataServicesToXDSClass))]
    [Guid("1C15D483-911D-11D2-B632-00C04F79498E")]
    public interface MSVidDataServicesToXDS : IMSVidCompositionSegment
    {
    }

    [ComImport]
    [CoClass(typeof(MSVidDeviceClass))]
    [Guid("1C15D47C-911D-11D2-B632-00C04F79498E")]
    public interface MSVidDevice : IMSVidDevice
    {
    }

    [ComImport]
    [CoClass(typeof(MSVidDigitalCaptureToStreamBufferSinkClass))]
    [Guid("1C15D483-911D-11D2-B632-00C04F79498E")]
    public interface MSVidDigitalCaptureToStreamBufferSink : IMSVidCompositionSegment
    {
    }

    [ComImport]
    [CoClass(typeof(MSVidEncoderClass))]
    [Guid("C0020FD4-BEE7-43D9-A495-9F213117103D")]
    public interface MSVidEncoder : IMSVidEncoder
    {
    }

    [ComImport]
    [CoClass(typeof(MSVidEncoderToStreamBufferSinkClass))]
    [Guid("1C15D483-911D-11D2-B632-00C04F79498E")]
    public interface MSVidEncoderToStreamBufferSink : IMSVidCompositionSegment
    {
    }

    [ComImport]
    [CoClass(typeof(MSVidFeatureClass))]
    [Guid("37B03547-A4C8-11D2-B634-00C04F79498E")]
    public interface MSVidFeature : IMSVidFeature
    {
    }

    [ComImport]
    [CoClass(typeof(MSVidFeaturesClass))]
    [Guid("C5702CD5-9B79-11D3-B654-00C04F79498E")]
    public interface MSVidFeatures : IMSVidFeatures
    {
    }

    [ComImport]
    [CoClass(typeof(MSVidBDATunerDeviceClass))]
    [Guid("1C15D47D-911D-11D2-B632-00C04F79498E")]
    public interface MSVidBDATunerDevice : IMSVidTuner, IMSVidTunerEvent_Event
    {
    }

    [ComImport]
    [CoClass(typeof(MSVidAnalogCaptureToStreamBufferSinkClass))]
    [Guid("1C15D483-911D-11D2-B632-00C04F79498E")]
    public interface MSVidAnalogCaptureToStreamBufferSink : IMSVidCompositionSegment
    {
    }

    [ComImport]
    [CoClass(typeof(MSVidAnalogCaptureToXDSClass))]
    [Guid("1C15D483-911D-11D2-B632-00C04F79498E")]
    public interface MSVidAnalogCaptureToXDS : IMSVidCompositionSegment
    {
    }

    public interface MSVidAudioRenderer : IMSVidAudioRenderer, IMSVidAudioRendererEvent_Event
    {
    }

    public interface MSVidAnalogTunerDevice : IMSVidAnalogTuner, IMSVidAnalogTunerEvent_Event
    {
    }

    [ComImport]
    [CoClass(typeof(MSVidFilePlaybackDeviceClass))]
    [Guid("37B03539-A4C8-11D2-B634-00C04F79498E")]
    public interface MSVidFilePlaybackDevice : IMSVidFilePlayback, IMSVidFilePlaybackEvent_Event
    {
    }

    [ComImport]
    [CoClass(typeof(MSVidFilePlaybackToAudioRendererClass))]
    [Guid("1C15D483-911D-11D2-B632-00C04F79498E")]
    public interface MSVidFilePlaybackToAudioRenderer : IMSVidCompositionSegment
    {
    }

    [ComImport]
    [CoClass(typeof(MSVidFilePlaybackToVideoRendererClass))]
    [Guid("1C15D483-911D-11D2-B632-00C04F79498E")]
    public interface MSVidFilePlaybackToVideoRenderer : IMSVidCompositionSegment
    {
    }

    [ComImport]
    [CoClass(typeof(MSVidGenericCompositeClass))]
    [Guid("1C15D483-911D-11D2-B632-00C04F79498E")]
    public interface MSVidGenericComposite : IMSVidCompositionSegment
    {
    }

    [ComImport]
    [CoClass(typeof(MSVidInputDeviceClass))]
    [Guid("37B0353D-A4C8-11D2-B634-00C04F79498E")]
    public interface MSVidInputDevice : IMSVidInputDevice
    {
    }

    [ComImport]
    [CoClass(typeof(MSVidInputDevicesClass))]
    [Guid("C5702CD1-9B79-11D3-B654-00C04F79498E")]
    public interface MSVidInputDevices : IMSVidInputDevices
    {
    }

    [ComImport]
    [CoClass(typeof(MSVidMPEG2DecoderToClosedCaptioningClass))]
    [Guid("1C15D483-911D-11D2-B632-00C04F79498E")]
    public interface MSVidMPEG2DecoderToClosedCaptioning : IMSVidCompositionSegment
    {
    }

    [ComImport]
    [CoClass(typeof(MSVidOutputClass))]
    [Guid("37B03546-A4C8-11D2-B634-00C04F79498E")]
    public interface MSVidOutput : IMSVidOutputDevice
    {
    }

    [ComImport]
    [CoClass(typeof(MSVidOutputDevicesClass))]
    [Guid("C5702CD2-9B79-11D3-B654-00C04F79498E")]
    public interface MSVidOutputDevices : IMSVidOutputDevices
    {
    }

    [ComImport]
    [CoClass(typeof(MSVidRectClass))]
    [Guid("7F5000A6-A440-47CA-8ACC-C0E75531A2C2")]
    public interface MSVidRect : IMSVidRect
    {
    }

    [ComImport]
    [CoClass(typeof(MSVidSBESourceToCCClass))]
    [Guid("1C15D483-911D-11D2-B632-00C04F79498E")]
    public interface MSVidSBESourceToCC : IMSVidCompositionSegment
    {
    }

    public interface MSEventBinder : IMSEventBinder
    {
    }

    [ComImport]
    [CoClass(typeof(MSVidAnalogTVToEncoderClass))]
    [Guid("1C15D483-911D-11D2-B632-00C04F79498E")]
    public interface MSVidAnalogTVToEncoder : IMSVidCompositionSegment
    {
    }

    [ComImport]
    [CoClass(typeof(MSVidAnalogCaptureToDataServicesClass))]
    [Guid("1C15D483-911D-11D2-B632-00C04F79498E")]
    public interface MSVidAnalogCaptureToDataServices : IMSVidCompositionSegment
    {
    }

    [ComImport]
    [CoClass(typeof(MSVidAnalogCaptureToOverlayMixerClass))]
    [Guid("1C15D483-911D-11D2-B632-00C04F79498E")]
    public interface MSVidAnalogCaptureToOverlayMixer : IMSVidCompositionSegment
    {
    }

    public interface MSVidXDS : IMSVidXDS
    {
    }

    [ComImport]
    [CoClass(typeof(MSVidWebDVDClass))]
    [Guid("CF45F88B-AC56-4EE2-A73A-ED04E2885D3C")]
    public interface MSVidWebDVD : IMSVidWebDVD, IMSVidWebDVDEvent_Event
    {
    }

    [ComImport]
    [CoClass(typeof(MSVidWebDVDToAudioRendererClass))]
    [Guid("1C15D483-911D-11D2-B632-00C04F79498E")]
    public interface MSVidWebDVDToAudioRenderer : IMSVidCompositionSegment
    {
    }

    [ComImport]
    [CoClass(typeof(MSVidWebDVDToVideoRendererClass))]
    [Guid("1C15D483-911D-11D2-B632-00C04F79498E")]
    public interface MSVidWebDVDToVideoRenderer : IMSVidCompositionSegment
    {
    }

    [ComImport]
    [CoClass(typeof(MSVidVideoRendererClass))]
    [Guid("6BDD5C1E-2810-4159-94BC-05511AE8549B")]
    public interface MSVidVideoRenderer : IMSVidVideoRenderer2, IMSVidVideoRendererEvent_Event
    {
    }

    [ComImport]
    [CoClass(typeof(MSVidVideoRendererDevicesClass))]
    [Guid("C5702CD3-9B79-11D3-B654-00C04F79498E")]
    public interface MSVidVideoRendererDevices : IMSVidVideoRendererDevices
    {
    }

    [ComImport]
    [CoClass(typeof(MSVidStreamBufferSinkClass))]
    [Guid("159DBB45-CD1B-4DAB-83EA-5CB1F4F21D07")]
    public interface MSVidStreamBufferSink : IMSVidStreamBufferSink, IMSVidStreamBufferSinkEvent_Event
    {
    }

    [ComImport]
    [CoClass(typeof(MSVidStreamBufferSourceClass))]
    [Guid("EB0C8CF9-6950-4772-87B1-47D11CF3A02F")]
    public interface MSVidStreamBufferSource : IMSVidStreamBufferSource, IMSVidStreamBufferSourceEvent_Event
    {
    }

    [ComImport]
    [CoClass(typeof(MSVidStreamBufferSourceToVideoRendererClass))]
    [Guid("1C15D483-911D-11D2-B632-00C04F79498E")]
    public interface MSVidStreamBufferSourceToVideoRenderer : IMSVidCompositionSegment
    {
    }

    [ComImport]
    [CoClass(typeof(MSVidVideoInputDeviceClass))]
    [Guid("1C15D47F-911D-11D2-B632-00C04F79498E")]
    public interface MSVidVideoInputDevice : IMSVidVideoInputDevice
    {
    }

    [ComImport]
    [CoClass(typeof(MSVidVideoPlaybackDeviceClass))]
    [Guid("37B03538-A4C8-11D2-B634-00C04F79498E")]
    public interface MSVidVideoPlaybackDevice : IMSVidPlayback
    {
    }

    public interface MSVidAudioRendererDevices : IMSVidAudioRendererDevices
    {
    }
}
