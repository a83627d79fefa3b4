/*
 * Mouse-up event callback with the same parameter shape as the down and move handlers.
 */
using System.Runtime.InteropServices;

namespace MSForms
{
    [ComVisible(false)]
    public delegate void OptionFrameEvents_MouseUpEventHandler([In] short Button, [In] short Shift, [In] float X, [In] float Y);
}
