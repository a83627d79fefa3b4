/*
 * Delegate given a diagram connector and a by-reference Manage flag that the handler may overwrite
 * for the caller.
 */
namespace VALLAVIK
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _IDdsDiagramEvents_ManageConnectorZOrderEventHandler([In, MarshalAs(UnmanagedType.Interface)] IDdsDiagramConnector DiagramConnector, [In, Out] ref bool Manage);
}
