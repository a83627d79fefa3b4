/*
 * Delegate taking one input-only Start flag and returning nothing.
 */
namespace VALLAVIK
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _IDdsDiagramEvents_DiagramUpdateEventHandler([In] bool Start);
}
