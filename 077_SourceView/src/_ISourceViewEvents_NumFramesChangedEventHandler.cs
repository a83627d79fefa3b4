/*
 * Handler for NumFramesChanged, receiving two ints named Total and You.
 */
using System.Runtime;
using System.Runtime.InteropServices;

namespace SourceView
{
    [ComVisible(false)]
    public delegate void _ISourceViewEvents_NumFramesChangedEventHandler([In] int Total, [In] int You);
}
