/*
 * Declares two creatable COM classes that act as composition segments. One is for analog capture
 * feeding data services, and the other is for analog capture feeding an overlay mixer. Both
 * implement the same IMSVidCompositionSegment members, and every member is an extern call
 * forwarded to the native object created from that class's Guid. Through these members a segment
 * reports its class ID, enumerates its filters, builds, takes run and stop notifications and
 * events, and is composed with or decomposed from an upstream and a downstream segment.
 */
namespace MSVidCtlLib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    [ComImport()]
    [ClassInterface(((short)(0)))]
    [Guid("C5702CD6-9B79-11D3-B654-00C04F79498E")]
    [TypeLibType(((short)(2)))]
    public class MSVidAnalogCaptureToDataServicesClass : IMSVidCompositionSegment, MSVidAnalogCaptureToDataServices
    {
        
        /// <summary>
        /// The class identifier is a struct returned through out, so the caller gets its own copy
        /// with no COM reference to release.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void GetClassID(
                    out System.Guid pClassID);
        
        /// <summary>
        /// The enumerator arrives as a COM interface wrapper, and the caller walks the segment's
        /// filters through it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void EnumFilters(
                        [MarshalAs(UnmanagedType.Interface)] out IEnumFilters pNewEnum);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Build();
        
        /// <summary>
        /// These run and stop hooks take no arguments and return nothing; any failure reported by
        /// the native segment surfaces as an exception.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void PreRun();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void PostRun();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void PreStop();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void PostStop();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void OnEventNotify(
                        int lEventCode,
                        [ComAliasName("MSVidCtlLib.LONG_PTR")] int lEventParm1,
                        [ComAliasName("MSVidCtlLib.LONG_PTR")] int lEventParm2);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Decompose();
        
        /// <summary>
        /// Both neighbours arrive in one call as COM interface pointers, while Up and Down below
        /// each return one segment through an out parameter.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Compose(
                        [In()] [MarshalAs(UnmanagedType.Interface)] IMSVidGraphSegment upstream,
                        [In()] [MarshalAs(UnmanagedType.Interface)] IMSVidGraphSegment downstream);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Up(
                [MarshalAs(UnmanagedType.Interface)] out IMSVidGraphSegment upstream);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Down(
                [MarshalAs(UnmanagedType.Interface)] out IMSVidGraphSegment downstream);
    }
    
    /// <summary>
    /// Has the same member set as the data-services class but a different Guid and coclass
    /// interface, so constructing it creates a different native object.
    /// </summary>
    [ComImport()]
    [ClassInterface(((short)(0)))]
    [Guid("E18AF75A-08AF-11D3-B64A-00C04F79498E")]
    [TypeLibType(((short)(2)))]
    public class MSVidAnalogCaptureToOverlayMixerClass : IMSVidCompositionSegment, MSVidAnalogCaptureToOverlayMixer
    {
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void GetClassID(
                    out System.Guid pClassID);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void EnumFilters(
                        [MarshalAs(UnmanagedType.Interface)] out IEnumFilters pNewEnum);
        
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
        /// The event code and both parameters are forwarded unchanged to the native segment.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void OnEventNotify(
                        int lEventCode,
                        [ComAliasName("MSVidCtlLib.LONG_PTR")] int lEventParm1,
                        [ComAliasName("MSVidCtlLib.LONG_PTR")] int lEventParm2);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Decompose();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Compose(
                        [In()] [MarshalAs(UnmanagedType.Interface)] IMSVidGraphSegment upstream,
                        [In()] [MarshalAs(UnmanagedType.Interface)] IMSVidGraphSegment downstream);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Up(
                [MarshalAs(UnmanagedType.Interface)] out IMSVidGraphSegment upstream);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Down(
                [MarshalAs(UnmanagedType.Interface)] out IMSVidGraphSegment downstream);
    }
}
