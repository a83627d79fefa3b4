/*
 * Declares managed wrappers for COM coclasses of the video control library, so C# code can create
 * each one with new and call its members directly. Every method is extern with InternalCall and
 * has no managed body: the runtime forwards each call to the underlying COM object through the
 * interfaces the class lists, and a failing HRESULT surfaces as an exception. The control class
 * carries the graph lifecycle calls and the device lookups. The composition segment classes share
 * one set of build, run, stop and linking methods. The device, encoder, data-services and feature
 * classes expose IsEqualDevice, and the features class is an enumerable collection of features.
 */
namespace MSVidCtlLib {
    using System.Runtime.InteropServices;
    
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("B0EDF163-910A-11D2-B632-00C04F79498E")]
    [System.Runtime.InteropServices.ComSourceInterfacesAttribute("MSVidCtlLib._IMSVidCtlEvents\0\0")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(34)))]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(((short)(0)))]
    public partial class MSVidCtlClass : IMSVidCtl, MSVidCtl, _IMSVidCtlEvents_Event, IMSVidGraphSegmentContainer {

        /// <summary>
        /// The class attributes mark it as creatable and as a control (TypeLibType 34 is FCanCreate
        /// plus FControl), with ClassInterfaceType.None so no extra class interface is generated.
        /// ComSourceInterfaces names _IMSVidCtlEvents as its event source in the null-delimited
        /// list form that attribute expects. Refresh carries DispId -550, the standard dispatch ID
        /// for refresh, so late-bound hosts reach it by that ID rather than by name.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-550)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Refresh();

        /// <summary>
        /// Takes the category GUID as a string marshaled as a BSTR, a form late-bound clients can
        /// pass; a null string crosses as a null BSTR. The result comes back as a COM interface
        /// pointer wrapped as MSVidOutputDevices.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern MSVidOutputDevices get_OutputsAvailable([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string CategoryGuid);

        /// <summary>
        /// Binary form of the device lookup: the category is a System.Guid passed by reference, so
        /// it crosses as a GUID pointer with no string in between. TypeLibFunc 65 (FRestricted plus
        /// FHidden) keeps it out of object browsers and scripting tools, so early-bound callers are
        /// the ones expected to use it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(65)))]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern MSVidInputDevices get__InputsAvailable([System.Runtime.InteropServices.InAttribute()] ref System.Guid CategoryGuid);

        /// <summary>
        /// Output counterpart of the Guid-based input lookup, with the same restricted and hidden
        /// flags; it returns the same collection type as get_OutputsAvailable, which takes the GUID
        /// as a string instead.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(65)))]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern MSVidOutputDevices get__OutputsAvailable([System.Runtime.InteropServices.InAttribute()] ref System.Guid CategoryGuid);

        /// <summary>
        /// UnmanagedType.Struct on an object parameter marshals it as a VARIANT, so the caller can
        /// pass any value type the COM object accepts here. It is passed by reference but marked
        /// In, so the marshaler copies it only inward and changes made by the callee do not come
        /// back.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(12)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void View([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object v);

        /// <summary>
        /// Build, Pause, Run, Stop and Decompose take nothing and return nothing. The wrapper
        /// checks no state before forwarding them, so a call made in the wrong state shows up only
        /// as the HRESULT the COM object returns, which the runtime turns into an exception.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(13)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Build();

        /// <summary>
        /// Pause, Run and Stop have consecutive DispIds 14, 15 and 16, after Build at 13, so
        /// late-bound callers that invoke by ID must use these exact numbers.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(14)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Pause();

        [System.Runtime.InteropServices.DispIdAttribute(15)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Run();

        [System.Runtime.InteropServices.DispIdAttribute(16)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Stop();

        /// <summary>
        /// This parameterless Decompose has DispId 17 and is distinct from the overload further
        /// down that takes an IMSVidGraphSegment and has no DispId; C# tells the two apart only by
        /// their parameter lists.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(17)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Decompose();

        /// <summary>
        /// DisableVideo and DisableAudio take no arguments; anything they switch off lives in the
        /// COM object, and the managed class keeps no flag recording that they were called.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(25)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void DisableVideo();

        [System.Runtime.InteropServices.DispIdAttribute(26)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void DisableAudio();

        /// <summary>
        /// Same VARIANT-by-reference, in-only marshaling as View, under its own DispId 27, so both
        /// accept the same range of value kinds.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(27)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void ViewNext([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object v);

        /// <summary>
        /// From here to the end of the class the methods carry no DispId and hand back their
        /// results through out parameters instead of return values, so a caller declares a local,
        /// makes the call and then reads the local. Graph fills it with the IGraphBuilder
        /// interface.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Graph([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] out IGraphBuilder ppGraph);

        /// <summary>
        /// Returns one IMSVidGraphSegment for the input, while the next two methods return
        /// IEnumMSVidGraphSegment enumerators that the caller steps through rather than indexes.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Input([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] out IMSVidGraphSegment pInput);

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Outputs([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] out IEnumMSVidGraphSegment pOutputs);

        /// <summary>
        /// VideoRenderer and AudioRenderer each return a single IMSVidGraphSegment through an out
        /// parameter, the same shape as Input.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void VideoRenderer([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] out IMSVidGraphSegment pVR);

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void AudioRenderer([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] out IMSVidGraphSegment pAR);

        /// <summary>
        /// Returns an IEnumMSVidGraphSegment through its out parameter, the same enumerator type
        /// that Outputs and Composites return.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Features([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] out IEnumMSVidGraphSegment pOutputs);

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Composites([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] out IEnumMSVidGraphSegment pComposites);

        /// <summary>
        /// The container comes back marshaled as IUnknown into a plain object, so the caller must
        /// cast it to the interface it needs, and that cast performs the COM interface query.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void ParentContainer([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IUnknown)] out object ppContainer);

        /// <summary>
        /// This overload takes the segment to decompose as an interface pointer, unlike the
        /// parameterless Decompose declared above.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Decompose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IMSVidGraphSegment pSegment);

        /// <summary>
        /// IsWindowless and GetFocus return void and take no out parameter, so the only result a
        /// caller sees is normal completion or an exception raised from a failing HRESULT.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void IsWindowless();

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void GetFocus();
    }
    
    /// <summary>
    /// Values start at -1, so the unbuilt state sits below STATE_STOP at 0, and the remaining
    /// states count up by one to STATE_PLAY at 2. A numeric comparison therefore ranks
    /// STATE_UNBUILT below every other member.
    /// </summary>
    public enum MSVidCtlStateList {
        
        STATE_UNBUILT = -1,
        
        STATE_STOP = 0,
        
        STATE_PAUSE = 1,
        
        STATE_PLAY = 2,
    }
    
    /// <summary>
    /// TypeLibType 2 is FCanCreate alone, so new creates the COM object through this CLSID.
    /// DefaultMemberAttribute names Name as the default member, which reflection through
    /// Type.GetDefaultMembers and late-bound default access resolve to.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("334125C0-77E5-11D3-B653-00C04F79498E")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(2)))]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(((short)(0)))]
    [System.Reflection.DefaultMemberAttribute("Name")]
    public class MSVidDataServicesClass : IMSVidDataServices, MSVidDataServices {

        /// <summary>
        /// Takes the other device as an MSVidDevice interface pointer and returns a bool; the
        /// comparison itself runs inside the COM object. DispId 144 is the same in the device,
        /// encoder and feature classes, so a late-bound caller uses one ID for all of them.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(144)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool IsEqualDevice([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] MSVidDevice Device);
    }
    
    /// <summary>
    /// A composition segment that implements IMSVidCompositionSegment. The methods below recur with
    /// identical signatures in the other composition classes in this file; only the CLSID differs,
    /// so each class creates a different COM object. None of these methods has a DispId.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("38F03426-E83B-4E68-B65B-DCAE73304838")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(2)))]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(((short)(0)))]
    public class MSVidDataServicesToStreamBufferSinkClass : IMSVidCompositionSegment, MSVidDataServicesToStreamBufferSink {

        /// <summary>
        /// Fills a Guid through an out parameter; the managed class sets nothing itself.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void GetClassID(out System.Guid pClassID);

        /// <summary>
        /// Returns an IEnumFilters enumerator through its out parameter, and the caller steps
        /// through it to reach the filters.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void EnumFilters([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] out IEnumFilters pNewEnum);

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Build();

        /// <summary>
        /// PreRun and PostRun form a pair around running, as PreStop and PostStop do around
        /// stopping. The wrapper enforces no order among them or relative to Build; every call goes
        /// straight to the COM object.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void PreRun();

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void PostRun();

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void PreStop();

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void PostStop();

        /// <summary>
        /// ComAliasName records that the type library declares the two event parameters as
        /// LONG_PTR, while the managed signature passes them as int.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void OnEventNotify(int lEventCode, [System.Runtime.InteropServices.ComAliasNameAttribute("MSVidCtlLib.LONG_PTR")] int lEventParm1, [System.Runtime.InteropServices.ComAliasNameAttribute("MSVidCtlLib.LONG_PTR")] int lEventParm2);

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Decompose();

        /// <summary>
        /// Both segments go in as interface pointers marked In, upstream first and downstream
        /// second, so swapping the arguments changes which side of the composition each segment is
        /// placed on.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Compose([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IMSVidGraphSegment upstream, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IMSVidGraphSegment downstream);

        /// <summary>
        /// Up and Down each hand back one IMSVidGraphSegment through an out parameter, the same two
        /// parameter names that Compose takes.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Up([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] out IMSVidGraphSegment upstream);

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Down([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] out IMSVidGraphSegment downstream);
    }
    
    /// <summary>
    /// Same composition segment shape and the same set of signatures as the stream buffer sink
    /// class above, under its own CLSID, so the only difference on the managed side is which COM
    /// object new creates.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("0429EC6E-1144-4BED-B88B-2FB9899A4A3D")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(2)))]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(((short)(0)))]
    public class MSVidDataServicesToXDSClass : IMSVidCompositionSegment, MSVidDataServicesToXDS {

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void GetClassID(out System.Guid pClassID);

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void EnumFilters([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] out IEnumFilters pNewEnum);

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Build();

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void PreRun();

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void PostRun();

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void PreStop();

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void PostStop();

        /// <summary>
        /// Same LONG_PTR alias handling as in the other composition classes: the type library
        /// declares these parameters as LONG_PTR and the managed signature uses int.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void OnEventNotify(int lEventCode, [System.Runtime.InteropServices.ComAliasNameAttribute("MSVidCtlLib.LONG_PTR")] int lEventParm1, [System.Runtime.InteropServices.ComAliasNameAttribute("MSVidCtlLib.LONG_PTR")] int lEventParm2);

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Decompose();

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Compose([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IMSVidGraphSegment upstream, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IMSVidGraphSegment downstream);

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Up([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] out IMSVidGraphSegment upstream);

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Down([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] out IMSVidGraphSegment downstream);
    }
    
    /// <summary>
    /// TypeLibType 530 is FCanCreate, FHidden and FRestricted together, so the class is creatable
    /// but hidden from browsers and restricted for macro languages. Name is again the default
    /// member.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("6E40476F-9C49-4C3E-8BB9-8587958EFF74")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(530)))]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(((short)(0)))]
    [System.Reflection.DefaultMemberAttribute("Name")]
    public class MSVidDeviceClass : IMSVidDevice, MSVidDevice {

        /// <summary>
        /// Same DispId 144 and the same MSVidDevice parameter as in the data-services class, so
        /// both answer one late-bound call the same way.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(144)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool IsEqualDevice([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] MSVidDevice Device);
    }
    
    /// <summary>
    /// Another composition segment with the shared signature set; its CLSID is the only
    /// managed-side difference from the other composition classes.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("ABE40035-27C3-4A2F-8153-6624471608AF")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(2)))]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(((short)(0)))]
    public class MSVidDigitalCaptureToStreamBufferSinkClass : IMSVidCompositionSegment, MSVidDigitalCaptureToStreamBufferSink {

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void GetClassID(out System.Guid pClassID);

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void EnumFilters([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] out IEnumFilters pNewEnum);

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Build();

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void PreRun();

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void PostRun();

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void PreStop();

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void PostStop();

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void OnEventNotify(int lEventCode, [System.Runtime.InteropServices.ComAliasNameAttribute("MSVidCtlLib.LONG_PTR")] int lEventParm1, [System.Runtime.InteropServices.ComAliasNameAttribute("MSVidCtlLib.LONG_PTR")] int lEventParm2);

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Decompose();

        /// <summary>
        /// Compose takes upstream and then downstream, matching the order used by every other
        /// composition class here.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Compose([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IMSVidGraphSegment upstream, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IMSVidGraphSegment downstream);

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Up([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] out IMSVidGraphSegment upstream);

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Down([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] out IMSVidGraphSegment downstream);
    }
    
    /// <summary>
    /// Flags are FCanCreate only, like the data-services class, and Name is the default member.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("BB530C63-D9DF-4B49-9439-63453962E598")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(2)))]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(((short)(0)))]
    [System.Reflection.DefaultMemberAttribute("Name")]
    public class MSVidEncoderClass : IMSVidEncoder, MSVidEncoder {

        /// <summary>
        /// Shares DispId 144 with the other device-style classes; the bool result comes from the
        /// COM object.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(144)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool IsEqualDevice([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] MSVidDevice Device);
    }
    
    /// <summary>
    /// Composition segment with the same shared methods, distinguished only by its CLSID.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("A0B9B497-AFBC-45AD-A8A6-9B077C40D4F2")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(2)))]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(((short)(0)))]
    public class MSVidEncoderToStreamBufferSinkClass : IMSVidCompositionSegment, MSVidEncoderToStreamBufferSink {

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void GetClassID(out System.Guid pClassID);

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void EnumFilters([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] out IEnumFilters pNewEnum);

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Build();

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void PreRun();

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void PostRun();

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void PreStop();

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void PostStop();

        /// <summary>
        /// Same LONG_PTR-to-int signature as the other OnEventNotify declarations.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void OnEventNotify(int lEventCode, [System.Runtime.InteropServices.ComAliasNameAttribute("MSVidCtlLib.LONG_PTR")] int lEventParm1, [System.Runtime.InteropServices.ComAliasNameAttribute("MSVidCtlLib.LONG_PTR")] int lEventParm2);

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Decompose();

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Compose([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IMSVidGraphSegment upstream, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IMSVidGraphSegment downstream);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Up([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] out IMSVidGraphSegment upstream);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Down([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] out IMSVidGraphSegment downstream);
    }
    
    /// <summary>
    /// Carries the same 530 flags as the device class, which makes it creatable but hidden and
    /// restricted.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("7748530B-C08A-47EA-B24C-BE8695FF405F")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(530)))]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(((short)(0)))]
    [System.Reflection.DefaultMemberAttribute("Name")]
    public class MSVidFeatureClass : IMSVidFeature, MSVidFeature {

        /// <summary>
        /// DispId 144 again, so a feature is compared with the same late-bound call used for
        /// devices and encoders.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(144)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool IsEqualDevice([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] MSVidDevice Device);
    }
    
    /// <summary>
    /// Implementing IEnumerable lets C# foreach iterate the COM collection directly; Add and Remove
    /// change the COM object's own list, since the managed class holds no items.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("C5702CD0-9B79-11D3-B654-00C04F79498E")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(2)))]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(((short)(0)))]
    public class MSVidFeaturesClass : IMSVidFeatures, MSVidFeatures, System.Collections.IEnumerable {

        /// <summary>
        /// DispId -4 is the standard new-enumerator ID, and TypeLibFunc 65 hides and restricts it.
        /// EnumeratorToEnumVariantMarshaler wraps the COM enumerator the object returns in a
        /// managed IEnumerator, so each MoveNext pulls the next element from the COM side.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-4)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(65)))]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, Cu" +
            "stomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d5" +
            "0a3a")]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern System.Collections.IEnumerator GetEnumerator();

        /// <summary>
        /// Takes the feature as an MSVidFeature interface pointer marked In; anything the
        /// collection does with it happens in the COM object.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-553)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Add([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] MSVidFeature pDB);

        /// <summary>
        /// The argument is marshaled as a VARIANT passed by value, not by reference, so the caller
        /// can hand over any value kind the collection accepts and gets nothing back through it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-555)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Remove([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object v);
    }
}
