/*
 * Gives managed code a creatable handle to the native COM class with this Guid. The class has no
 * managed state or logic. Every extern member goes straight to the native object through the
 * interface it implements, so results, side effects and ordering rules all come from the native
 * implementation. Failed HRESULTs are raised as exceptions.
 */
namespace MSVidCtlLib
{
    using System;
    using System.Runtime.InteropServices;

    [Guid("3540D440-5B1D-49CB-821A-E84B8CF065A7"), TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None), ComImport]
    public class MSVidAnalogCaptureToXDSClass : IMSVidCompositionSegment, MSVidAnalogCaptureToXDS
    {
        // Methods
        public virtual extern void GetClassID(out Guid pClassID);
        public virtual extern void EnumFilters([MarshalAs(UnmanagedType.Interface)] out IEnumFilters pNewEnum);
        public virtual extern void Build();
        public virtual extern void PreRun();
        public virtual extern void PostRun();
        public virtual extern void PreStop();
        public virtual extern void PostStop();
        public virtual extern void OnEventNotify(int lEventCode, [ComAliasName("MSVidCtlLib.LONG_PTR")] int lEventParm1, [ComAliasName("MSVidCtlLib.LONG_PTR")] int lEventParm2);
        public virtual extern void Decompose();
        /// <summary>
        /// Neither segment is copied into managed memory. The native method receives the same
        /// interface pointers the caller holds.
        /// </summary>
        public virtual extern void Compose([In, MarshalAs(UnmanagedType.Interface)] IMSVidGraphSegment upstream, [In, MarshalAs(UnmanagedType.Interface)] IMSVidGraphSegment downstream);
        public virtual extern void Up([MarshalAs(UnmanagedType.Interface)] out IMSVidGraphSegment upstream);
        public virtual extern void Down([MarshalAs(UnmanagedType.Interface)] out IMSVidGraphSegment downstream);
    }
}
