/*
 * Delegate given DataObject as an aliased int and the key state; X, Y and Effect are by reference,
 * so a handler can change all three.
 */
namespace VALLAVIK
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _IDdsDiagramEvents_OLEDragDropEventHandler([In, ComAliasName("VALLAVIK.IDataObjectPointer")] int DataObject, [In] int KeyState, [In, Out] ref int X, [In, Out] ref int Y, [In, Out] ref int Effect);
}
