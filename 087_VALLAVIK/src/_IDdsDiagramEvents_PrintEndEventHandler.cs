/*
 * Parameterless delegate, hidden from COM, with nothing passed either way.
 */
namespace VALLAVIK
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _IDdsDiagramEvents_PrintEndEventHandler();
}
