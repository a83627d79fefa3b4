/*
 * Callback receiving the removed Control, marshaled across COM as an interface pointer.
 */
using System.Runtime.InteropServices;

namespace MSForms
{
    [ComVisible(false)]
    public delegate void OptionFrameEvents_RemoveControlEventHandler([In, MarshalAs(UnmanagedType.Interface)] Control Control);
}
