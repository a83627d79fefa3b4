/*
 * Delegate with one by-reference short Zoom value the handler may overwrite.
 */
namespace VALLAVIK
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _IDdsDiagramEvents_ZoomEventHandler([In, Out] ref short Zoom);
}
