/*
 * Managed handler signature for BeforeUpdate, which receives Cancel as an interface reference.
 */
namespace MSForms
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void ScrollbarEvents_BeforeUpdateEventHandler([In, MarshalAs(UnmanagedType.Interface)] ReturnBoolean Cancel);
}
