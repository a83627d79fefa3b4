/*
 * Delegate given a single diagram object as input, returning nothing to the caller.
 */
namespace VALLAVIK
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _IDdsDiagramEvents_ObjectCreatedEventHandler([In, MarshalAs(UnmanagedType.Interface)] IDdsDiagramObject DiagramObject);
}
