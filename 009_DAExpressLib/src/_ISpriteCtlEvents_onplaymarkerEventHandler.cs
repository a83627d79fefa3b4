/*
 * Handler receiving MarkerName, which is marshaled from the event's BSTR into a managed string.
 */
namespace DAExpressLib {
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void ISpriteCtlEvents_onplaymarkerEventHandler([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string MarkerName);
}
