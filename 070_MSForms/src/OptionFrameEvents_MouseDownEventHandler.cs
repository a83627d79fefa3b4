/*
 * Mouse-down event callback taking button and shift codes plus float coordinates.
 */
using System.Runtime.InteropServices;

namespace MSForms
{
    [ComVisible(false)]
    public delegate void OptionFrameEvents_MouseDownEventHandler([In] short Button, [In] short Shift, [In] float X, [In] float Y);
}
