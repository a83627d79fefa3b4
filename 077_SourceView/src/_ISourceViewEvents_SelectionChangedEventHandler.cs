using System.Runtime;
using System.Runtime.InteropServices;

namespace SourceView
{
    /// <summary>
    /// Takes no arguments; managed-only signature for selection changes.
    /// </summary>
    [ComVisible(false)]
    public delegate void _ISourceViewEvents_SelectionChangedEventHandler();
}
