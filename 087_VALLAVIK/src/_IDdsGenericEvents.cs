/*
 * Declares a COM event interface with Click, DblClick and CaptionChanged, which the three generic
 * delegate types match parameter for parameter, and none of whose methods return a value.
 */
namespace VALLAVIK
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// InterfaceType 2 makes this a dispatch-only interface, so each member is reached through its
    /// DispId rather than by vtable.
    /// </summary>
    [ComImport, InterfaceType((short) 2), Guid("87BB25A1-2194-4E0B-B315-996C376F94CF"), TypeLibType(0x1000)]
    public interface _IDdsGenericEvents
    {
        [MethodImpl(MethodImplOptions.InternalCall), DispId(210)]
        void Click([In] DdsMouseButton Button, [In] int KeyState, [In] int X, [In] int Y);
        [DispId(211), MethodImpl(MethodImplOptions.InternalCall)]
        void DblClick([In] DdsMouseButton Button, [In] int KeyState, [In] int X, [In] int Y);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(212)]
        void CaptionChanged();
    }
}
