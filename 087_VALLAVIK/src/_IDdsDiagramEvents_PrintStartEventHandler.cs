/*
 * Delegate given the Rows and Cols counts and a by-reference PrintBackgroundColorsAndImages flag
 * the handler may change.
 */
namespace VALLAVIK
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _IDdsDiagramEvents_PrintStartEventHandler([In] int Rows, [In] int Cols, [In, Out] ref bool PrintBackgroundColorsAndImages);
}
