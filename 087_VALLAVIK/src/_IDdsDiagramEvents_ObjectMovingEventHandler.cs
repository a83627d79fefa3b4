/*
 * Delegate given a diagram object; X, Y and AllowMove are by reference, so the handler can adjust
 * the position or refuse.
 */
namespace VALLAVIK
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _IDdsDiagramEvents_ObjectMovingEventHandler([In, MarshalAs(UnmanagedType.Interface)] IDdsDiagramObject DiagramObject, [In, Out] ref int X, [In, Out] ref int Y, [In, Out] ref bool AllowMove);
}
