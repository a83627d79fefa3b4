/*
 * Handler for DocModifiedChange, receiving the document's modified state as a boolean.
 */
using System.Runtime;
using System.Runtime.InteropServices;

namespace SourceView
{
    [ComVisible(false)]
    public delegate void _ISourceViewEvents_DocModifiedChangeEventHandler([In] bool Modified);
}
