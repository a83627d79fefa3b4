/*
 * Like the drag-drop delegate, with X, Y and Effect by reference, plus a by-reference DrawGhosts
 * flag the handler may also change.
 */
namespace VALLAVIK
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _IDdsDiagramEvents_OLEDragEnterEventHandler([In, ComAliasName("VALLAVIK.IDataObjectPointer")] int DataObject, [In] int KeyState, [In, Out] ref int X, [In, Out] ref int Y, [In, Out] ref int Effect, [In, Out] ref bool DrawGhosts);
}
