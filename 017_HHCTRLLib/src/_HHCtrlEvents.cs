/*
 * Dispatch-only outgoing interface through which the COM control calls managed sinks with a Click
 * string.
 */
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace HHCTRLLib
{
    [DefaultMember("Click")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [Guid("ADB880A3-D8FF-11CF-9377-00AA003B7A11")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [ComImport]
    public interface _HHCtrlEvents
    {
        /// <summary>
        /// Dispatch id 0 makes Click the default member, matching DefaultMember above; PreserveSig
        /// keeps this signature unchanged.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(0)]
        [PreserveSig]
        void Click([MarshalAs(UnmanagedType.BStr)] string ParamString);
    }
}
