/*
 * Handler for DocPathChange, receiving the document path marshaled from a COM BSTR.
 */
using System.Runtime;
using System.Runtime.InteropServices;

namespace SourceView
{
    [ComVisible(false)]
    public delegate void _ISourceViewEvents_DocPathChangeEventHandler([In][MarshalAs(UnmanagedType.BStr)] string Path);
}
