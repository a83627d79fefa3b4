/*
 * Declares managed wrappers for a COM video renderer object and for a COM collection of such
 * renderers. Both classes are marked ComImport with a class GUID, so constructing one with new
 * asks COM to create the object for that CLSID. Every extern member marked InternalCall runs no
 * managed code; the runtime forwards it to the matching COM interface member, and a failing
 * HRESULT surfaces as an exception. The renderer class mixes public virtual methods with explicit
 * IMSVidVideoRenderer members, and the explicit ones are reachable only after casting to that
 * interface.
 */
namespace MSVidCtlLib
{
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    using System.Reflection;
    using System.Collections;
    using System;
    
    
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [DefaultMember("Name")]
    [Guid("37B03543-A4C8-11D2-B634-00C04F79498E")]
    [ComSourceInterfaces("MSVidCtlLib.IMSVidVideoRendererEvent\0\0")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport]
    public partial class MSVidVideoRendererClass : IMSVidVideoRenderer2, MSVidVideoRenderer, IMSVidVideoRendererEvent_Event, IMSVidVideoRenderer, IMSVidGraphSegment
    {
        // Methods
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x90)]
        public virtual extern bool IsEqualDevice([In, MarshalAs(UnmanagedType.Interface)] MSVidDevice Device);
        /// <summary>
        /// SpecialName exposes this getter as an ordinary method, and the flags hide it from
        /// type-library browsers; it returns the compositor CLSID as a Guid, while the explicit
        /// CustomCompositorClass property below uses a string instead.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(0x85)]
        [TypeLibFunc(TypeLibFuncFlags.FRestricted | TypeLibFuncFlags.FHidden)]
        public virtual extern Guid get__CustomCompositorClass();
        /// <summary>
        /// Shares DispId 0x85 with the getter above, so late-bound callers see the pair as one
        /// property's get and put; the Guid goes by reference, so the caller must pass an
        /// assignable variable.
        /// </summary>
        [DispId(0x85)]
        [SpecialName]
        [TypeLibFunc(TypeLibFuncFlags.FRestricted | TypeLibFuncFlags.FHidden)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void set__CustomCompositorClass([In] ref Guid CompositorCLSID);
        /// <summary>
        /// This hidden pair uses different types in each direction: reading yields an
        /// IVMRMixerBitmap interface, while the setter below takes a _VMRALPHABITMAP structure by
        /// reference; both carry DispId 0x89.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FRestricted | TypeLibFuncFlags.FHidden)]
        [SpecialName]
        [DispId(0x89)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IVMRMixerBitmap get__MixerBitmap();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [TypeLibFunc(TypeLibFuncFlags.FRestricted | TypeLibFuncFlags.FHidden)]
        [DispId(0x89)]
        public virtual extern void set__MixerBitmap([In] ref _VMRALPHABITMAP MixerPicture);
        /// <summary>
        /// Passes picture, opacity and destination rectangle in a single call; the explicit
        /// MixerBitmap, MixerBitmapOpacity and MixerBitmapPositionRect properties expose these
        /// values separately.
        /// </summary>
        [DispId(140)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SetupMixerBitmap([In, MarshalAs(UnmanagedType.Interface), ComAliasName("stdole.IPictureDisp")] stdole.IPictureDisp MixerPictureDisp, [In] int opacity, [MarshalAs(UnmanagedType.Interface), In] MSVidRect rDest);
        /// <summary>
        /// The picture comes back as a runtime callable wrapper around an IPictureDisp, so use
        /// Marshal.ReleaseComObject when its lifetime must end at a known point.
        /// </summary>
        [DispId(0xa1)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [return: ComAliasName("stdole.IPictureDisp")]
        public virtual extern stdole.IPictureDisp Capture();
        /// <summary>
        /// The allocator is marshaled as plain IUnknown, so the managed side checks nothing beyond
        /// obtaining that pointer; a C# caller that omits Id passes -1 through
        /// DefaultParameterValue.
        /// </summary>
        [DispId(0xa6)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SetAllocator([In, MarshalAs(UnmanagedType.IUnknown)] object AllocPresent, [In, Optional, DefaultParameterValue(-1)] int Id);
        /// <summary>
        /// Hidden twin of SetAllocator that takes a typed IVMRSurfaceAllocator rather than
        /// IUnknown, with the same -1 default for Id.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FRestricted | TypeLibFuncFlags.FHidden)]
        [DispId(0xa7)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void _SetAllocator([MarshalAs(UnmanagedType.Interface), In] IVMRSurfaceAllocator AllocPresent, [In, Optional, DefaultParameterValue(-1)] int Id);
        
        // Properties
        extern string IMSVidVideoRenderer.Name
        {
            // Returned as a BSTR, which the marshaler converts to a managed string and frees.
            [return: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }
        /// <summary>
        /// Read-only; the integer is passed through with no managed interpretation.
        /// </summary>
        extern int IMSVidVideoRenderer.Status
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }
        /// <summary>
        /// Read-write; setting it is a COM call, so a failing HRESULT from the object throws here.
        /// </summary>
        extern bool IMSVidVideoRenderer.Power
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [param: In]
            [MethodImpl(MethodImplOptions.InternalCall)]
            set;
        }
        /// <summary>
        /// A Guid-typed _Category property is declared below next to this string one.
        /// </summary>
        extern string IMSVidVideoRenderer.Category
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }
        extern string IMSVidVideoRenderer.ClassID
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }
        /// <summary>
        /// Hidden from type-library browsers, yet still callable from C# after casting to
        /// IMSVidVideoRenderer.
        /// </summary>
        extern Guid IMSVidVideoRenderer._Category
        {
            [TypeLibFunc(TypeLibFuncFlags.FRestricted | TypeLibFuncFlags.FHidden)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }
        extern Guid IMSVidVideoRenderer._ClassID
        {
            [TypeLibFunc(TypeLibFuncFlags.FRestricted | TypeLibFuncFlags.FHidden)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }
        /// <summary>
        /// Explicit interface counterpart of the public IsEqualDevice above; both are extern
        /// forwards to the COM object.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        extern bool IMSVidVideoRenderer.IsEqualDevice([In, MarshalAs(UnmanagedType.Interface)] MSVidDevice Device);
        /// <summary>
        /// Exchanged as a BSTR string, unlike the hidden get__/set__ methods above, which take a
        /// Guid.
        /// </summary>
        extern string IMSVidVideoRenderer.CustomCompositorClass
        {
            [return: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [param: MarshalAs(UnmanagedType.BStr), In]
            [MethodImpl(MethodImplOptions.InternalCall)]
            set;
        }
        /// <summary>
        /// Passes a compositor object itself rather than a class identifier; both accessors are
        /// hidden.
        /// </summary>
        extern IVMRImageCompositor IMSVidVideoRenderer._CustomCompositor
        {
            [return: MarshalAs(UnmanagedType.Interface)]
            [TypeLibFunc(TypeLibFuncFlags.FRestricted | TypeLibFuncFlags.FHidden)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [param: In]
            [param: MarshalAs(UnmanagedType.Interface)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [TypeLibFunc(TypeLibFuncFlags.FRestricted | TypeLibFuncFlags.FHidden)]
            set;
        }
        /// <summary>
        /// Holds the overlay picture on its own; SetupMixerBitmap sets it together with opacity and
        /// position.
        /// </summary>
        [ComAliasName("stdole.IPictureDisp")]
        extern stdole.IPictureDisp IMSVidVideoRenderer.MixerBitmap
        {
            [return: MarshalAs(UnmanagedType.Interface)]
            [return: ComAliasName("stdole.IPictureDisp")]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [param: In]
            [param: MarshalAs(UnmanagedType.Interface)]
            [param: ComAliasName("stdole.IPictureDisp")]
            [MethodImpl(MethodImplOptions.InternalCall)]
            set;
        }
        /// <summary>
        /// The setter is listed before the getter, but members map to the interface by name, so
        /// accessor order in this class has no effect.
        /// </summary>
        extern MSVidRect IMSVidVideoRenderer.MixerBitmapPositionRect
        {
            [param: In]
            [param: MarshalAs(UnmanagedType.Interface)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            set;
            [return: MarshalAs(UnmanagedType.Interface)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }
        /// <summary>
        /// Plain int in both directions; the managed side applies no range check.
        /// </summary>
        extern int IMSVidVideoRenderer.MixerBitmapOpacity
        {
            [param: In]
            [MethodImpl(MethodImplOptions.InternalCall)]
            set;
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }
        [MethodImpl(MethodImplOptions.InternalCall)]
        extern void IMSVidVideoRenderer.SetupMixerBitmap([In, MarshalAs(UnmanagedType.Interface), ComAliasName("stdole.IPictureDisp")] stdole.IPictureDisp MixerPictureDisp, [In] int opacity, [In, MarshalAs(UnmanagedType.Interface)] MSVidRect rDest);
        /// <summary>
        /// Typed through the SourceSizeList alias, so the value crosses as that enum.
        /// </summary>
        [ComAliasName("MSVidCtlLib.SourceSizeList")]
        extern SourceSizeList IMSVidVideoRenderer.SourceSize
        {
            [return: ComAliasName("MSVidCtlLib.SourceSizeList")]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [param: In]
            [param: ComAliasName("MSVidCtlLib.SourceSizeList")]
            [MethodImpl(MethodImplOptions.InternalCall)]
            set;
        }
        /// <summary>
        /// Read-write int with no managed validation.
        /// </summary>
        extern int IMSVidVideoRenderer.OverScan
        {
            [param: In]
            [MethodImpl(MethodImplOptions.InternalCall)]
            set;
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }
        /// <summary>
        /// Read-only and returned as an MSVidRect interface object, unlike ClippedSourceRect below,
        /// which also has a setter.
        /// </summary>
        extern MSVidRect IMSVidVideoRenderer.AvailableSourceRect
        {
            [return: MarshalAs(UnmanagedType.Interface)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }
        extern MSVidRect IMSVidVideoRenderer.MaxVidRect
        {
            [return: MarshalAs(UnmanagedType.Interface)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }
        extern MSVidRect IMSVidVideoRenderer.MinVidRect
        {
            [return: MarshalAs(UnmanagedType.Interface)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }
        /// <summary>
        /// Read-write; the setter takes an MSVidRect interface object rather than a value
        /// structure.
        /// </summary>
        extern MSVidRect IMSVidVideoRenderer.ClippedSourceRect
        {
            [param: In]
            [param: MarshalAs(UnmanagedType.Interface)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            set;
            [return: MarshalAs(UnmanagedType.Interface)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }
        /// <summary>
        /// Read-write flag passed straight through to the COM object.
        /// </summary>
        extern bool IMSVidVideoRenderer.UsingOverlay
        {
            [param: In]
            [MethodImpl(MethodImplOptions.InternalCall)]
            set;
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }
        /// <summary>
        /// Explicit counterpart of the public Capture above, with the same IPictureDisp return.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [return: ComAliasName("stdole.IPictureDisp")]
        [MethodImpl(MethodImplOptions.InternalCall)]
        extern stdole.IPictureDisp IMSVidVideoRenderer.Capture();
        /// <summary>
        /// Read-only int.
        /// </summary>
        extern int IMSVidVideoRenderer.FramesPerSecond
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }
        /// <summary>
        /// Read-write flag passed straight through to the COM object.
        /// </summary>
        extern bool IMSVidVideoRenderer.DecimateInput
        {
            [param: In]
            [MethodImpl(MethodImplOptions.InternalCall)]
            set;
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }
        
        // Methods
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void GetClassID(out Guid pClassID);
        /// <summary>
        /// The enumerator comes back through an out parameter, as the COM signature has it, and the
        /// caller holds the returned wrapper.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void EnumFilters([MarshalAs(UnmanagedType.Interface)] out IEnumFilters pNewEnum);
        /// <summary>
        /// Build, PreRun, PostRun, PreStop, PostStop and Decompose are parameterless forwards; this
        /// class keeps no state between them and checks no order among them.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Build();
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void PreRun();
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void PostRun();
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void PreStop();
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void PostStop();
        /// <summary>
        /// The event code and both parameters are forwarded unchanged to the COM object.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void OnEventNotify(int lEventCode, [ComAliasName("MSVidCtlLib.LONG_PTR")] int lEventParm1, [ComAliasName("MSVidCtlLib.LONG_PTR")] int lEventParm2);
        /// <summary>
        /// Parameterless forward like Build; nothing on the managed side records that it ran.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Decompose();
    }
    
    /// <summary>
    /// COM collection of IMSVidVideoRenderer objects. GetEnumerator carries DispId -4, the standard
    /// new-enum identifier, and the custom marshaler turns the COM enumerator into an IEnumerator,
    /// which lets foreach walk the collection.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [Guid("C5702CCE-9B79-11D3-B654-00C04F79498E")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport]
    public class MSVidVideoRendererDevicesClass : IMSVidVideoRendererDevices, MSVidVideoRendererDevices, IEnumerable
    {
        // Methods
        [DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, "+"CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken="+"b03f5f7f11d50a3a")]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(TypeLibFuncFlags.FRestricted | TypeLibFuncFlags.FHidden)]
        public virtual extern IEnumerator GetEnumerator();
        /// <summary>
        /// The renderer goes across as an interface pointer; a failure reported by the collection
        /// throws here.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(-553)]
        public virtual extern void Add([MarshalAs(UnmanagedType.Interface), In] IMSVidVideoRenderer pDB);
        /// <summary>
        /// The argument is marshaled as a VARIANT, so whatever boxed value is passed crosses as
        /// one, and the COM collection decides how to interpret it.
        /// </summary>
        [DispId(-555)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Remove([MarshalAs(UnmanagedType.Struct), In] object v);
    }
}
