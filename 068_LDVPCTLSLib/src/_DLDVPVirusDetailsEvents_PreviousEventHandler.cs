/*
 * Declares a parameterless void delegate, hidden from COM, matching the Previous callback.
 */
namespace LDVPCTLSLib
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DLDVPVirusDetailsEvents_PreviousEventHandler();
}
