/*
 * Parameterless handler type for a COM event, hidden from COM by ComVisible(false).
 */
namespace DAExpressLib {
    
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void ISpriteCtlEvents_onmouseoutEventHandler();
}
