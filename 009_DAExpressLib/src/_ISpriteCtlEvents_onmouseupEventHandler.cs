/*
 * Four-int COM event handler with the same signature as the mousemove delegate.
 */
namespace DAExpressLib {

    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void ISpriteCtlEvents_onmouseupEventHandler(int Button, int Shift, int X, int Y);
}
