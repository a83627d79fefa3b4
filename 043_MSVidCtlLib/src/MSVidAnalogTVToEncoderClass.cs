/*
 * Binds the COM class with this Guid to a managed type, and `new` instantiates the native object
 * through COM. The extern methods only describe signatures for marshaling. Calls go through the
 * runtime-callable wrapper to the native interfaces, with any failing HRESULT turned into an
 * exception.
 */
namespace MSVidCtlLib
{
    using System;
    using System.Runtime.InteropServices;

    [Guid("28953661-0231-41DB-8986-21FF4388EE9B"), TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None), ComImport]
    public class MSVidAnalogTVToEncoderClass : IMSVidCompositionSegment, MSVidAnalogTVToEncoder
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
        public virtual extern void Compose([In, MarshalAs(UnmanagedType.Interface)] IMSVidGraphSegment upstream, [In, MarshalAs(UnmanagedType.Interface)] IMSVidGraphSegment downstream);
        /// <summary>
        /// The out segment arrives as a COM wrapper, or null if the native method returns no
        /// pointer.
        /// </summary>
        public virtual extern void Up([MarshalAs(UnmanagedType.Interface)] out IMSVidGraphSegment upstream);
        /// <summary>
        /// Mirrors `Up`: the native object fills the out parameter.
        /// </summary>
        public virtual extern void Down([MarshalAs(UnmanagedType.Interface)] out IMSVidGraphSegment downstream);
    }
}
