/*
 * Mirrors the windowed viewer control with the same behavior, start, error-handler and preference
 * members. Its preference DispIds differ from the windowless interface's, so a late-bound caller
 * must use the matching interface.
 */
using System.Runtime.InteropServices;

namespace DirectAnimation
{
    [Guid("A3034056-EC1C-11D1-9BE8-00C04FC2F51D"), ComImport, TypeLibType((short)0x1040)]
    public interface IDA2ViewerControlWindowed : IDAViewerControlWindowed
    {
        [DispId(1610743820)]
        void AddBehaviorToRun([In, MarshalAs(UnmanagedType.Interface)] DABehavior pBehavior);
        [DispId(1610743821)]
        void Start();
        [DispId(1610743827)]
        void RegisterErrorHandler([In, MarshalAs(UnmanagedType.BStr)] string scriptlet);
        [DispId(1610874880)]
        void SetPreference([In, MarshalAs(UnmanagedType.BStr)] string pref, [In, MarshalAs(UnmanagedType.Struct)] object val);
        [DispId(1610874881)][return: MarshalAs(UnmanagedType.Struct)]
        object GetPreference([MarshalAs(UnmanagedType.BStr), In] string pref);
    }
}
