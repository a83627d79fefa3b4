/*
 * Handler for LinesChanged, given StartIndex and EndIndex bounding the lines reported as changed.
 */
using System.Runtime;
using System.Runtime.InteropServices;

namespace SourceView
{
    [ComVisible(false)]
    public delegate void _ISourceViewEvents_LinesChangedEventHandler([In] int StartIndex, [In] int EndIndex);
}
