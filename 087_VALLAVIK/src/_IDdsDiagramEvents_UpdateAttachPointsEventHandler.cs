/*
 * Delegate given a diagram object; AttachPoints is an out interface, so each handler must assign
 * it a points collection before returning.
 */
namespace VALLAVIK
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _IDdsDiagramEvents_UpdateAttachPointsEventHandler([In, MarshalAs(UnmanagedType.Interface)] IDdsDiagramObject DiagramObject, [MarshalAs(UnmanagedType.Interface), Out] out IDdsPoints AttachPoints);
}
