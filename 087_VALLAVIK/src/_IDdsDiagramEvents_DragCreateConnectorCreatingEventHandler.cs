/*
 * Delegate given the source and destination objects, their attach point indexes, the key state and
 * the Route points; Allow is the only by-reference parameter, so it is the one value a handler
 * sends back.
 */
namespace VALLAVIK
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _IDdsDiagramEvents_DragCreateConnectorCreatingEventHandler([In, MarshalAs(UnmanagedType.Interface)] IDdsDiagramObject DiagramObjectSrc, [In] int SrcAttachPtIndex, [In, MarshalAs(UnmanagedType.Interface)] IDdsDiagramObject DiagramObjectDest, [In] int DestAttachPtIndex, [In] int KeyState, [In, MarshalAs(UnmanagedType.Interface)] IDdsPoints Route, [In, Out] ref bool Allow);
}
