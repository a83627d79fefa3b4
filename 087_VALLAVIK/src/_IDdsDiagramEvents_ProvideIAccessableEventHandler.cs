/*
 * Delegate whose wParam and lParam are ints under the LONG_PTR alias; the handler may replace the
 * by-reference IAccessible interface it receives.
 */
namespace VALLAVIK
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _IDdsDiagramEvents_ProvideIAccessableEventHandler([In, ComAliasName("VALLAVIK.LONG_PTR")] int wParam, [In, ComAliasName("VALLAVIK.LONG_PTR")] int lParam, [In, Out, MarshalAs(UnmanagedType.Interface)] ref IAccessible Accessible);
}
