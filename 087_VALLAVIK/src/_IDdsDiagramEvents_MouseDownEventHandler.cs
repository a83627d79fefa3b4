/*
 * Delegate for a mouse-down on a diagram object, with button, key state and X, Y; AllowMouseDown
 * is by reference and returns the handler's choice.
 */
namespace VALLAVIK
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _IDdsDiagramEvents_MouseDownEventHandler([In, MarshalAs(UnmanagedType.Interface)] IDdsDiagramObject DiagramObject, [In] DdsMouseButton Button, [In] int KeyState, [In] int X, [In] int Y, [In, Out] ref bool AllowMouseDown);
}
