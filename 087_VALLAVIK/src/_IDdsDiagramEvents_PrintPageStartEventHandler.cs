/*
 * Delegate with fifteen input-only ints, the same list as the page-end delegate: the printer DC,
 * the page row and column, the diagram rectangle, the printer page pixel rectangle and the maximum
 * printer page pixel rectangle; nothing flows back to the caller.
 */
namespace VALLAVIK
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _IDdsDiagramEvents_PrintPageStartEventHandler([In] int PrinterDC, [In] int pageRow, [In] int pageCol, [In] int diagramTop, [In] int diagramLeft, [In] int diagramWidth, [In] int diagramHeight, [In] int PrinterPagePxlTop, [In] int PrinterPagePxlLeft, [In] int PrinterPagePxlWidth, [In] int PrinterPagePxlHeight, [In] int MaxPrinterPagePxlTop, [In] int MaxPrinterPagePxlLeft, [In] int MaxPrinterPagePxlWidth, [In] int MaxPrinterPagePxlHeight);
}
