/*
 * Handler receiving a single double named Time from the COM event.
 */
namespace DAExpressLib {
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void ISpriteCtlEvents_onseekEventHandler(double Time);
}
