/*
 * Delegate that matches the format event and is hidden from COM.
 */
namespace CRAXDRT
{
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void ISectionEvent_formatEventHandler([MarshalAs(UnmanagedType.IDispatch)] object pFormattingInfo);
}
