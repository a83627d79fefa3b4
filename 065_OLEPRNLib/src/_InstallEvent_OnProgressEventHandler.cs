/*
 * Delegate for OnProgress subscribers, called with the integer progress value.
 */
namespace OLEPRNLib
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _InstallEvent_OnProgressEventHandler([In] int lProgress);
}
