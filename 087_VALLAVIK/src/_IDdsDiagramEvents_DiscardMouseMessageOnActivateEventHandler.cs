/*
 * Delegate whose only parameter, DiscardMouse, is passed by reference, so the handler's assignment
 * returns to the caller.
 */
namespace VALLAVIK
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _IDdsDiagramEvents_DiscardMouseMessageOnActivateEventHandler([In, Out] ref bool DiscardMouse);
}
