using System.Runtime;
using System.Runtime.InteropServices;

namespace SourceView
{
    /// <summary>
    /// X and Y are writable back to the control.
    /// </summary>
    [ComVisible(false)]
    public delegate void _ISourceViewEvents_CaretMoveEventHandler([In][Out] ref int X, [In][Out] ref int Y);
}
