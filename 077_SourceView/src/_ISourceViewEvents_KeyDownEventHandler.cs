/*
 * Handler for KeyDown; KeyCode is in/out and may be changed, while Shift is input only.
 */
using System.Runtime;
using System.Runtime.InteropServices;

namespace SourceView
{
    [ComVisible(false)]
    public delegate void _ISourceViewEvents_KeyDownEventHandler([In][Out] ref short KeyCode, [In] int Shift);
}
