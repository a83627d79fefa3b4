/*
 * Delegate matching OnError's error number and description, kept out of COM by ComVisible false.
 */
namespace WinHttp;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.ComTypes;

[ComVisible(false)]
public delegate void IWinHttpRequestEvents_OnErrorEventHandler([In] int ErrorNumber, [In][MarshalAs(UnmanagedType.BStr)] string ErrorDescription);
