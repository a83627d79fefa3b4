using System.Runtime;
using System.Runtime.InteropServices;

namespace SourceView
{
    /// <summary>
    /// Hidden from the type library; X and Y are writable back to the control.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ComVisible(false)]
    public delegate void _ISourceViewEvents_CaretMoveEventHandler([In][Out] ref int X, [In][Out] ref int Y);
}
