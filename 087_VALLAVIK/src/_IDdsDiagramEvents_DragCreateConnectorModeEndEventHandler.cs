/*
 * Parameterless delegate, hidden from COM, whose handlers receive and return nothing.
 */
namespace VALLAVIK
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _IDdsDiagramEvents_DragCreateConnectorModeEndEventHandler();
}
