/*
 * Handler for KeyPress; the in/out KeyCode lets a handler replace the key code.
 */
using System.Runtime;
using System.Runtime.InteropServices;

namespace SourceView
{
    [ComVisible(false)]
    public delegate void _ISourceViewEvents_KeyPressEventHandler([In][Out] ref short KeyCode);
}
