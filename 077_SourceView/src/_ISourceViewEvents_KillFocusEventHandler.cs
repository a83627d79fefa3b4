/*
 * Handler for KillFocus, receiving a window handle passed as a 32-bit int.
 */
using System.Runtime;
using System.Runtime.InteropServices;

namespace SourceView
{
    [ComVisible(false)]
    public delegate void _ISourceViewEvents_KillFocusEventHandler([In] int Hwnd);
}
