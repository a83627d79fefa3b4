/*
 * Gives managed code a creatable wrapper for the native COM tuner under this Guid. Extern members
 * forward to that object through the listed interfaces. The declared event source interface lets
 * handlers added via the _Event interface attach to the native connection point. Errors come back
 * as exceptions from failing HRESULTs.
 */
namespace MSVidCtlLib
{
    using System;
    using System.Reflection;
    using System.Runtime.InteropServices;

    [TypeLibType(TypeLibTypeFlags.FCanCreate), Guid("A2E3074E-6C3D-11D3-B653-00C04F79498E"), ComSourceInterfaces("MSVidCtlLib.IMSVidTunerEvent\0\0")]
    [ClassInterface(ClassInterfaceType.None), ComImport, DefaultMember("Name")]
    public partial class MSVidBDATunerDeviceClass : IMSVidTuner, MSVidBDATunerDevice, IMSVidTunerEvent_Event, IMSVidGraphSegment
    {
        // Methods
        [DispId(0x90)]
        public virtual extern bool IsEqualDevice([In, MarshalAs(UnmanagedType.Interface)] MSVidDevice Device);
        /// <summary>
        /// The VARIANT is passed by reference but marked `[In]`, so callers should not rely on `v`
        /// being updated.
        /// </summary>
        [DispId(0x15)]
        public virtual extern bool IsViewable([In, MarshalAs(UnmanagedType.Struct)] ref object v);
        /// <summary>
        /// Uses the same VARIANT marshaling as `IsViewable`.
        /// </summary>
        [DispId(0x16)]
        public virtual extern void View([In, MarshalAs(UnmanagedType.Struct)] ref object v);
        public virtual extern void GetClassID(out Guid pClassID);
        public virtual extern void EnumFilters([MarshalAs(UnmanagedType.Interface)] out IEnumFilters pNewEnum);
        public virtual extern void Build();
        public virtual extern void PreRun();
        public virtual extern void PostRun();
        public virtual extern void PreStop();
        public virtual extern void PostStop();
        public virtual extern void OnEventNotify(int lEventCode, [ComAliasName("MSVidCtlLib.LONG_PTR")] int lEventParm1, [ComAliasName("MSVidCtlLib.LONG_PTR")] int lEventParm2);
        public virtual extern void Decompose();
    }
}
