/*
 * Delegate whose DataObject arrives as an int under the IDataObjectPointer alias rather than as an
 * interface, with key state, X, Y and Show.
 */
namespace VALLAVIK
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _IDdsDiagramEvents_OLEDragCustomVisualizationEventHandler([In, ComAliasName("VALLAVIK.IDataObjectPointer")] int DataObject, [In] int KeyState, [In] int X, [In] int Y, [In] bool Show);
}
