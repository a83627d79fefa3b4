/*
 * Delegate given a diagram object, a UIActivated flag and the activation source value, all input
 * only.
 */
namespace VALLAVIK
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _IDdsDiagramEvents_ObjectUIActivationChangedEventHandler([In, MarshalAs(UnmanagedType.Interface)] IDdsDiagramObject DiagramObject, [In] bool UIActivated, [In] DdsUIActivationSource UIActivationSource);
}
