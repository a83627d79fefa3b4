/*
 * Handler type for a COM event carrying four ints; it is not visible to COM.
 */
namespace DAExpressLib {
    
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void ISpriteCtlEvents_onmousemoveEventHandler(int Button, int Shift, int X, int Y);
}
