/*
 * Handler for TextDeleted, given the start and end of the deleted text as X, Y pairs.
 */
using System.Runtime;
using System.Runtime.InteropServices;

namespace SourceView
{
    [ComVisible(false)]
    public delegate void _ISourceViewEvents_TextDeletedEventHandler([In] int XStart, [In] int YStart, [In] int XEnd, [In] int YEnd);
}
