/*
 * Delegate given a source object, a destination object, the X, Y point and the key state; only the
 * by-reference Allow flag carries the handler's answer back.
 */
namespace VALLAVIK
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _IDdsDiagramEvents_DragCreateConnectorValidDestObjEventHandler([In, MarshalAs(UnmanagedType.Interface)] IDdsDiagramObject DiagramObjectSrc, [In, MarshalAs(UnmanagedType.Interface)] IDdsDiagramObject DiagramObjectDest, [In] int X, [In] int Y, [In] int KeyState, [In, Out] ref bool Allow);
}
