/*
 * Delegate given a source and a destination object; the handler must assign all three out
 * parameters, NewSrcObject, NewDestObject and a BSTR ProgID, before returning, as C# requires of
 * out arguments.
 */
namespace VALLAVIK
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _IDdsDiagramEvents_SpecifyObjectsForGroupAttachEventHandler([In, MarshalAs(UnmanagedType.Interface)] IDdsDiagramObject SrcObject, [In, MarshalAs(UnmanagedType.Interface)] IDdsDiagramObject DestObject, [MarshalAs(UnmanagedType.Interface), Out] out IDdsDiagramObject NewSrcObject, [MarshalAs(UnmanagedType.Interface), Out] out IDdsDiagramObject NewDestObject, [Out, MarshalAs(UnmanagedType.BStr)] out string ProgID);
}
