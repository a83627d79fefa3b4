/*
 * Managed handler signature matching ScrollbarEvents.BeforeDragOver parameter for parameter,
 * including its marshaling attributes; ComVisible(false) hides it from COM.
 */
namespace MSForms
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void ScrollbarEvents_BeforeDragOverEventHandler([In, MarshalAs(UnmanagedType.Interface)] ReturnBoolean Cancel, [In, MarshalAs(UnmanagedType.Interface)] DataObject Data, [In] float X, [In] float Y, [In] fmDragState DragState, [In, MarshalAs(UnmanagedType.Interface)] ReturnEffect Effect, [In] short Shift);
}
