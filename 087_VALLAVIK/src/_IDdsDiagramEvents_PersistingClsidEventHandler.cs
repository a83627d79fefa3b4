/*
 * Delegate with a by-reference clsid string marshaled as a BSTR, which the handler may replace,
 * and a Loading flag.
 */
namespace VALLAVIK
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _IDdsDiagramEvents_PersistingClsidEventHandler([In, Out, MarshalAs(UnmanagedType.BStr)] ref string clsid, [In] bool Loading);
}
