/*
 * Delegate given a diagram object; Width, Height and AllowResize are by reference, so the handler
 * can adjust the size or refuse.
 */
namespace VALLAVIK
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _IDdsDiagramEvents_ObjectResizingEventHandler([In, MarshalAs(UnmanagedType.Interface)] IDdsDiagramObject DiagramObject, [In, Out] ref int Width, [In, Out] ref int Height, [In, Out] ref bool AllowResize);
}
