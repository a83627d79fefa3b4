/*
 * Handler type for Click; the string comes from a COM BSTR.
 */
using System.Runtime.InteropServices;
using System.Reflection;

namespace HHCTRLLib
{
    [ComVisible(false)]

    public delegate void _HHCtrlEvents_ClickEventHandler(
          [MarshalAs(UnmanagedType.BStr)] string ParamString);
}
