/*
 * Wraps a native COM class so managed code can create and drive it. `new` creates the object
 * registered under the Guid. Each extern method has no managed body and forwards to the matching
 * interface on the native object, so the native code sets the behaviour and any required call
 * order. A failing HRESULT comes back as an exception.
 */
namespace MSVidCtlLib
{
    using System;
    using System.Runtime.InteropServices;

    [Guid("9F50E8B1-9530-4DDC-825E-1AF81D47AED6"), TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None), ComImport]
    public class MSVidAnalogCaptureToStreamBufferSinkClass : IMSVidCompositionSegment, MSVidAnalogCaptureToStreamBufferSink
    {
        // Methods
        public virtual extern void GetClassID(out Guid pClassID);
        /// <summary>
        /// Returned as an interface pointer, so the caller gets a COM wrapper around the native
        /// enumerator.
        /// </summary>
        public virtual extern void EnumFilters([MarshalAs(UnmanagedType.Interface)] out IEnumFilters pNewEnum);
        public virtual extern void Build();
        public virtual extern void PreRun();
        public virtual extern void PostRun();
        public virtual extern void PreStop();
        public virtual extern void PostStop();
        public virtual extern void OnEventNotify(int lEventCode, [ComAliasName("MSVidCtlLib.LONG_PTR")] int lEventParm1, [ComAliasName("MSVidCtlLib.LONG_PTR")] int lEventParm2);
        public virtual extern void Decompose();
        /// <summary>
        /// Both segments cross as interface pointers, and a null argument reaches the native method
        /// as a null pointer.
        /// </summary>
        public virtual extern void Compose([In, MarshalAs(UnmanagedType.Interface)] IMSVidGraphSegment upstream, [In, MarshalAs(UnmanagedType.Interface)] IMSVidGraphSegment downstream);
        public virtual extern void Up([MarshalAs(UnmanagedType.Interface)] out IMSVidGraphSegment upstream);
        public virtual extern void Down([MarshalAs(UnmanagedType.Interface)] out IMSVidGraphSegment downstream);
    }
}
