/*
 * Delegate for a mouse-up on a diagram object, with button, key state and X, Y; AllowMouseUp is by
 * reference, returning the handler's choice.
 */
namespace VALLAVIK
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _IDdsDiagramEvents_MouseUpEventHandler([In, MarshalAs(UnmanagedType.Interface)] IDdsDiagramObject DiagramObject, [In] DdsMouseButton Button, [In] int KeyState, [In] int X, [In] int Y, [In, Out] ref bool AllowMouseUp);
}
