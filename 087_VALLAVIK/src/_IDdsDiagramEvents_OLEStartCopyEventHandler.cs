/*
 * Delegate given a collection of diagram objects; DataObject is an out int, so every handler must
 * assign it, and AllowCopy is by reference.
 */
namespace VALLAVIK
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _IDdsDiagramEvents_OLEStartCopyEventHandler([In, MarshalAs(UnmanagedType.Interface)] IDdsDiagramObjects DiagramObjects, [ComAliasName("VALLAVIK.IDataObjectPointer")] out int DataObject, [In, Out] ref bool AllowCopy);
}
