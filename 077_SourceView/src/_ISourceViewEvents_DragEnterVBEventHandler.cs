/*
 * Handler for DragEnterVB: gets key state and position but no data object, and returns an int.
 */
using System.Runtime;
using System.Runtime.InteropServices;

namespace SourceView
{
    [ComVisible(false)]
    public delegate int _ISourceViewEvents_DragEnterVBEventHandler([In] int KeyState, [In] int X, [In] int Y);
}
