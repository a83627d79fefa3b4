/*
 * Delegate with no data object; the handler can change X, Y, Effect and DrawGhosts, which are all
 * passed by reference.
 */
namespace VALLAVIK
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _IDdsDiagramEvents_OLEDragOverEventHandler([In] int KeyState, [In, Out] ref int X, [In, Out] ref int Y, [In, Out] ref int Effect, [In, Out] ref bool DrawGhosts);
}
