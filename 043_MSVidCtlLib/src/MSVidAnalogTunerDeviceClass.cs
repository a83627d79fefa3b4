/*
 * Exposes a native COM tuner object to managed code. Calls are dispatched through the interfaces
 * the class lists, and the DispId values are what late-bound callers use. `ComSourceInterfaces`
 * names the outgoing event interface. The runtime connects handlers added through the _Event
 * interface to the native connection point. Nothing here holds managed state.
 */
namespace MSVidCtlLib
{
    using System;
    using System.Reflection;
    using System.Runtime.InteropServices;

    [TypeLibType(TypeLibTypeFlags.FCanCreate), Guid("1C15D484-911D-11D2-B632-00C04F79498E")]
    [DefaultMember("Name"), ComSourceInterfaces("MSVidCtlLib.IMSVidAnalogTunerEvent\0\0"), ClassInterface(ClassInterfaceType.None), ComImport]
    public class MSVidAnalogTunerDeviceClass : IMSVidAnalogTuner, MSVidAnalogTunerDevice, IMSVidAnalogTunerEvent_Event, IMSVidGraphSegment
    {
        // Methods
        [DispId(0x90)]
        public virtual extern bool IsEqualDevice([In, MarshalAs(UnmanagedType.Interface)] MSVidDevice Device);
        /// <summary>
        /// Marshaled as a VARIANT passed by reference. `[In]` limits marshaling to the inbound
        /// direction.
        /// </summary>
        [DispId(0x15)]
        public virtual extern bool IsViewable([In, MarshalAs(UnmanagedType.Struct)] ref object v);
        [DispId(0x16)]
        public virtual extern void View([In, MarshalAs(UnmanagedType.Struct)] ref object v);
        /// <summary>
        /// Reports availability as the return value and the signal strength through the out
        /// parameter, both set by the native object.
        /// </summary>
        [DispId(13)]
        public virtual extern bool ChannelAvailable([In] int nChannel, out int SignalStrength);
        /// <summary>
        /// Members without DispId are still reached through their interface vtable, which is why
        /// they need no dispatch ID.
        /// </summary>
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
