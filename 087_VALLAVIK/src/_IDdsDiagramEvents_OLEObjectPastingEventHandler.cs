/*
 * Delegate given DataObject as an aliased int, a diagram object, the paste context and WasDefault;
 * only AllowPaste is by reference, so the handler's decision returns through it.
 */
namespace VALLAVIK
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _IDdsDiagramEvents_OLEObjectPastingEventHandler([In, ComAliasName("VALLAVIK.IDataObjectPointer")] int DataObject, [In, MarshalAs(UnmanagedType.Interface)] IDdsDiagramObject DiagramObject, [In] DdsPasteContext PasteContext, [In] bool WasDefault, [In, Out] ref bool AllowPaste);
}
