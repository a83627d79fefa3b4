/*
 * Parameterless delegate matching OnResponseFinished; ComVisible false keeps it out of COM.
 */
namespace WinHttp;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.ComTypes;

[ComVisible(false)]
public delegate void IWinHttpRequestEvents_OnResponseFinishedEventHandler();
