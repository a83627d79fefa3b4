using System.Runtime.InteropServices;
using System.Reflection;

namespace HHCTRLLib
{
    /// <summary>
    /// Hidden from COM. ParamString carries the string the control passed to Click.
    /// </summary>
    [DefaultMember("Invoke")]
    [ComVisible(false)]
    [TypeLibType(TypeLibTypeFlags.FHidden)]

    public delegate void _HHCtrlEvents_ClickEventHandler(
          [MarshalAs(UnmanagedType.BStr)] string ParamString);
}
