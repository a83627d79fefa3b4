/*
 * Mouse-move event callback with the same button, shift and coordinate parameters as mouse-down.
 */
using System.Runtime.InteropServices;

namespace MSForms
{
    [ComVisible(false)]
    public delegate void OptionFrameEvents_MouseMoveEventHandler([In] short Button, [In] short Shift, [In] float X, [In] float Y);
}
