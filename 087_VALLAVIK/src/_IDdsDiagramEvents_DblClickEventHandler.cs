/*
 * Delegate for a double-click that passes the diagram object, the mouse button, the key state and
 * the X, Y position, all as input only.
 */
namespace VALLAVIK
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _IDdsDiagramEvents_DblClickEventHandler([In, MarshalAs(UnmanagedType.Interface)] IDdsDiagramObject DiagramObject, [In] DdsMouseButton Button, [In] int KeyState, [In] int X, [In] int Y);
}
