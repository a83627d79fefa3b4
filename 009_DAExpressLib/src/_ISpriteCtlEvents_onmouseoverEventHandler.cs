/*
 * Parameterless COM event handler type, kept invisible to COM callers.
 */
namespace DAExpressLib {
    
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void ISpriteCtlEvents_onmouseoverEventHandler();
}
