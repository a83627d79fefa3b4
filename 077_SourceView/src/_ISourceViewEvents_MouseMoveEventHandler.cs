/*
 * Handler for MouseMove: button and modifier state as shorts, and pointer position as ints.
 */
using System.Runtime;
using System.Runtime.InteropServices;

namespace SourceView
{
    [ComVisible(false)]
    public delegate void _ISourceViewEvents_MouseMoveEventHandler([In] short Buttons, [In] short Shift, [In] int X, [In] int Y);
}
