/*
 * Adds to the viewer control contract: queuing behaviors to run, starting, registering a script
 * error handler, and reading or writing named preferences. Preference values cross as VARIANTs
 * because object is marshaled as Struct.
 */
using System.Runtime.InteropServices;

namespace DirectAnimation
{
    [Guid("F3E1B522-D8A6-11D1-9BE5-00C04FC2F51D"), TypeLibType((short)0x1040), ComImport]
    public interface IDA2ViewerControl : IDAViewerControl
    {
        [DispId(1610743820)]
        void AddBehaviorToRun([In, MarshalAs(UnmanagedType.Interface)] DABehavior pBehavior);
        [DispId(1610743821)]
        void Start();
        [DispId(1610743827)]
        void RegisterErrorHandler([In, MarshalAs(UnmanagedType.BStr)] string scriptlet);
        [DispId(1610809344)]
        void SetPreference([In, MarshalAs(UnmanagedType.BStr)] string pref, [In, MarshalAs(UnmanagedType.Struct)] object val);
        [DispId(1610809345)][return: MarshalAs(UnmanagedType.Struct)]
        object GetPreference([MarshalAs(UnmanagedType.BStr), In] string pref);
    }
}
