/*
 * Scroll event callback taking per-axis fmScrollAction values, requested float offsets, and two
 * ReturnSingle interface objects for the actual offsets.
 */
using System.Runtime.InteropServices;

namespace MSForms
{
    [ComVisible(false)]
    public delegate void OptionFrameEvents_ScrollEventHandler([In] fmScrollAction ActionX, [In] fmScrollAction ActionY, [In] float RequestDx, [In] float RequestDy, [In, MarshalAs(UnmanagedType.Interface)] ReturnSingle ActualDx, [In, MarshalAs(UnmanagedType.Interface)] ReturnSingle ActualDy);
}
