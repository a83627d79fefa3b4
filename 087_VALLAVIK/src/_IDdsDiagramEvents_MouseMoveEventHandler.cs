/*
 * Delegate for mouse movement, with no button parameter; AllowMouseMove is by reference, so the
 * handler's value flows back.
 */
namespace VALLAVIK
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _IDdsDiagramEvents_MouseMoveEventHandler([In, MarshalAs(UnmanagedType.Interface)] IDdsDiagramObject DiagramObject, [In] int KeyState, [In] int X, [In] int Y, [In, Out] ref bool AllowMouseMove);
}
