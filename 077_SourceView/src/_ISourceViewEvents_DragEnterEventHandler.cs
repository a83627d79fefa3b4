/*
 * Handler for DragEnter: gets the data object as IUnknown, key state and position, and returns an
 * int.
 */
using System.Runtime;
using System.Runtime.InteropServices;

namespace SourceView
{
    [ComVisible(false)]
    public delegate int _ISourceViewEvents_DragEnterEventHandler([MarshalAs(UnmanagedType.IUnknown), In] object DataObject, [In] int KeyState, [In] int X, [In] int Y);
}
