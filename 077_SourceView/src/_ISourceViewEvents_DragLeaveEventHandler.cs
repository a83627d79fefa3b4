using System.Runtime;
using System.Runtime.InteropServices;

namespace SourceView
{
    /// <summary>
    /// Takes no arguments; hidden, managed-only signature for leaving drags.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ComVisible(false)]
    public delegate void _ISourceViewEvents_DragLeaveEventHandler();
}
