/*
 * Maps the COM class with this Guid onto a managed type whose extern members forward to the native
 * renderer. `DefaultMember("Name")` marks Name as the default member for late binding. The event
 * source interface is declared so managed handlers can subscribe. All real work and every failure
 * code come from the native object.
 */
namespace MSVidCtlLib
{
    using System;
    using System.Reflection;
    using System.Runtime.InteropServices;

    [TypeLibType(TypeLibTypeFlags.FCanCreate), Guid("37B03544-A4C8-11D2-B634-00C04F79498E")]
    [ComSourceInterfaces("MSVidCtlLib.IMSVidAudioRendererEvent\0\0"), ClassInterface(ClassInterfaceType.None), ComImport, DefaultMember("Name")]
    public class MSVidAudioRendererClass : IMSVidAudioRenderer, MSVidAudioRenderer, IMSVidAudioRendererEvent_Event, IMSVidGraphSegment
    {
        // Methods
        [DispId(0x90)]
        public virtual extern bool IsEqualDevice([In, MarshalAs(UnmanagedType.Interface)] MSVidDevice Device);
        /// <summary>
        /// Failing HRESULTs from any of these extern calls surface as exceptions.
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
