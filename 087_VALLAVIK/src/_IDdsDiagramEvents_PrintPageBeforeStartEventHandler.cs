/*
 * Delegate given the printer DC as an int, the page row and column and the diagram rectangle; a
 * by-reference Allow flag carries the handler's answer.
 */
namespace VALLAVIK
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _IDdsDiagramEvents_PrintPageBeforeStartEventHandler([In] int PrinterDC, [In] int pageRow, [In] int pageCol, [In] int diagramTop, [In] int diagramLeft, [In] int diagramWidth, [In] int diagramHeight, [In, Out] ref bool Allow);
}
