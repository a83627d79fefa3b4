/*
 * Handler for DoCreateCaret; every handler must assign the out EnableDefault flag.
 */
using System.Runtime;
using System.Runtime.InteropServices;

namespace SourceView
{
    [ComVisible(false)]
    public delegate void _ISourceViewEvents_DoCreateCaretEventHandler(out bool EnableDefault);
}
