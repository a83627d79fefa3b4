/*
 * Managed handler signature for the scroll bar's Enter event, hidden from COM.
 */
namespace MSForms
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void ScrollbarEvents_EnterEventHandler();
}
