/*
 * Declares a dispatch-only COM event interface whose single Click member passes a diagram object,
 * button, key state and X, Y, matching the icon click delegate.
 */
namespace VALLAVIK
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, InterfaceType((short) 2), TypeLibType(0x1000), Guid("E205BEB6-692D-11D2-8D1B-006008319779")]
    public interface _IDdsIconEvents
    {
        [DispId(0xfb), MethodImpl(MethodImplOptions.InternalCall)]
        void Click([In, MarshalAs(UnmanagedType.Interface)] IDdsDiagramObject DiagramObject, [In] DdsMouseButton Button, [In] int KeyState, [In] int X, [In] int Y);
    }
}
