/*
 * Delegate with one by-reference PageScale int the handler may overwrite.
 */
namespace VALLAVIK
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _IDdsDiagramEvents_PageScaleEventHandler([In, Out] ref int PageScale);
}
