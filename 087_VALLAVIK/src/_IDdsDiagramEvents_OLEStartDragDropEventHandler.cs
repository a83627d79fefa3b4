/*
 * Delegate given a collection of diagram objects; DataObject and DragSource are out ints every
 * handler must assign, while DoRubberBanding and AllowDragDrop are by-reference flags it may
 * change.
 */
namespace VALLAVIK
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _IDdsDiagramEvents_OLEStartDragDropEventHandler([In, MarshalAs(UnmanagedType.Interface)] IDdsDiagramObjects DiagramObjects, [ComAliasName("VALLAVIK.IDataObjectPointer")] out int DataObject, [ComAliasName("VALLAVIK.IDropSourcePointer")] out int DragSource, [In, Out] ref bool DoRubberBanding, [In, Out] ref bool AllowDragDrop);
}
