using System.Runtime;
using System.Runtime.InteropServices;

namespace SourceView
{
    /// <summary>
    /// Takes no arguments; hidden, managed-only signature for the Click event.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ComVisible(false)]
    public delegate void _ISourceViewEvents_ClickEventHandler();
}
