/*
 * Delegate given a diagram connector and a by-reference Allow flag whose final value the handler
 * passes back to the caller.
 */
namespace VALLAVIK
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _IDdsDiagramEvents_DragCreateConnectorCreatedEventHandler([In, MarshalAs(UnmanagedType.Interface)] IDdsDiagramConnector DiagramConnector, [In, Out] ref bool Allow);
}
