/*
 * Managed handler signature for the scroll bar's Scroll event, hidden from COM.
 */
namespace MSForms
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void ScrollbarEvents_ScrollEventHandler();
}
