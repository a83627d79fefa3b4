/*
 * Managed handler signature for Exit, which receives Cancel as an interface reference.
 */
namespace MSForms
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void ScrollbarEvents_ExitEventHandler([In, MarshalAs(UnmanagedType.Interface)] ReturnBoolean Cancel);
}
