/*
 * Managed handler signature matching ScrollbarEvents.BeforeDropOrPaste parameter for parameter,
 * with the same marshaling attributes; ComVisible(false) hides it from COM.
 */
namespace MSForms
{
    using System;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void ScrollbarEvents_BeforeDropOrPasteEventHandler([In, MarshalAs(UnmanagedType.Interface)] ReturnBoolean Cancel, [In] fmAction Action, [In, MarshalAs(UnmanagedType.Interface)] DataObject Data, [In] float X, [In] float Y, [In, MarshalAs(UnmanagedType.Interface)] ReturnEffect Effect, [In] short Shift);
}
