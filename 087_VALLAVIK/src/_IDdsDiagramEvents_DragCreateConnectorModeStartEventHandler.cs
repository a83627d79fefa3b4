/*
 * Delegate with one by-reference Allow flag, so whatever the handler assigns reaches the caller.
 */
namespace VALLAVIK
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _IDdsDiagramEvents_DragCreateConnectorModeStartEventHandler([In, Out] ref bool Allow);
}
