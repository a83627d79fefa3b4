/*
 * Delegate matching the generic DblClick member: button, key state and X, Y as input.
 */
namespace VALLAVIK
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _IDdsGenericEvents_DblClickEventHandler([In] DdsMouseButton Button, [In] int KeyState, [In] int X, [In] int Y);
}
