/*
 * Parameterless COM event handler type; ComVisible(false) hides it from COM.
 */
namespace DAExpressLib {
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void ISpriteCtlEvents_onpauseEventHandler();
}
