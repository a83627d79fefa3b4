/*
 * Delegate with a by-reference ProgID string marshaled as a BSTR, which the handler may replace,
 * and a Loading flag.
 */
namespace VALLAVIK
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _IDdsDiagramEvents_PersistingProgIdEventHandler([In, Out, MarshalAs(UnmanagedType.BStr)] ref string ProgID, [In] bool Loading);
}
