/*
 * Delegate receiving dx and dy as input-only ints, returning nothing.
 */
namespace VALLAVIK
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _IDdsDiagramEvents_ScrolledEventHandler([In] int dx, [In] int dy);
}
