/*
 * Handler for ExecuteCommand; Command is in/out, so a handler may replace it.
 */
using System.Runtime;
using System.Runtime.InteropServices;

namespace SourceView
{
    [ComVisible(false)]
    public delegate void _ISourceViewEvents_ExecuteCommandEventHandler([In][Out] ref int Command);
}
