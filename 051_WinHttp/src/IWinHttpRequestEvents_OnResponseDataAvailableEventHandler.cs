/*
 * Delegate matching OnResponseDataAvailable; the array is passed by reference, so a handler may
 * replace it.
 */
namespace WinHttp;
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.ComTypes;

[ComVisible(false)]
public delegate void IWinHttpRequestEvents_OnResponseDataAvailableEventHandler([In] ref Array Data);
