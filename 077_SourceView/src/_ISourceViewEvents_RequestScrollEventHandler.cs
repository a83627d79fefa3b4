/*
 * Handler for RequestScroll; any value a handler sets in the in/out Cancel returns to the control.
 */
using System.Runtime;
using System.Runtime.InteropServices;

namespace SourceView
{
    [ComVisible(false)]
    public delegate void _ISourceViewEvents_RequestScrollEventHandler([In] int X, [In] int Y, [In][Out] ref bool Cancel);
}
