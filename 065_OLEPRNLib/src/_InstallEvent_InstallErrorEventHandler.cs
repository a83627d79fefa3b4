/*
 * Delegate for InstallError subscribers, called with the integer error code.
 */
namespace OLEPRNLib
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _InstallEvent_InstallErrorEventHandler([In] int lErrCode);
}
