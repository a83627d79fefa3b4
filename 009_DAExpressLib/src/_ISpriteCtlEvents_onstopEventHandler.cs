/*
 * Parameterless COM event handler; ComVisible(false) keeps it out of COM.
 */
namespace DAExpressLib {
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void ISpriteCtlEvents_onstopEventHandler();
}
