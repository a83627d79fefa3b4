/*
 * Delegate matching OnResponseStart's status code and content type, hidden from COM by ComVisible
 * false.
 */
namespace WinHttp;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.ComTypes;

[ComVisible(false)]
public delegate void IWinHttpRequestEvents_OnResponseStartEventHandler([In] int Status, [In][MarshalAs(UnmanagedType.BStr)] string ContentType);
