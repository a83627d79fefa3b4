/*
 * Delegate given a source object, the X, Y point and the key state, with a by-reference Allow flag
 * for the handler's answer.
 */
namespace VALLAVIK
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _IDdsDiagramEvents_DragCreateConnectorValidSrcObjEventHandler([In, MarshalAs(UnmanagedType.Interface)] IDdsDiagramObject DiagramObjectSrc, [In] int X, [In] int Y, [In] int KeyState, [In, Out] ref bool Allow);
}
