/*
 * Zoom callback whose Percent is passed in and out by reference, so a handler's change reaches the
 * caller.
 */
using System.Runtime.InteropServices;

namespace MSForms
{
    [ComVisible(false)]
    public delegate void OptionFrameEvents_ZoomEventHandler([In, Out] ref short Percent);
}
