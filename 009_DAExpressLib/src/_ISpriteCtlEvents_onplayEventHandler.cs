/*
 * Handler for a COM event that takes no arguments; it is not COM-visible.
 */
namespace DAExpressLib {

    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void ISpriteCtlEvents_onplayEventHandler();
}
