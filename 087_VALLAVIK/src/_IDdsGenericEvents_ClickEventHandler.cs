/*
 * Delegate matching the generic Click member: button, key state and X, Y as input.
 */
namespace VALLAVIK
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _IDdsGenericEvents_ClickEventHandler([In] DdsMouseButton Button, [In] int KeyState, [In] int X, [In] int Y);
}
