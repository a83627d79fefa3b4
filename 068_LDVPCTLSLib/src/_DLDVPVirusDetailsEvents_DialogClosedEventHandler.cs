/*
 * Declares a parameterless void delegate, hidden from COM, matching the DialogClosed callback.
 */
namespace LDVPCTLSLib
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DLDVPVirusDetailsEvents_DialogClosedEventHandler();
}
