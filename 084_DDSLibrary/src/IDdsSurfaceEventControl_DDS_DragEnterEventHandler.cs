/*
 * Delegate with the same parameters as DDS_DragEnter. A handler receives the data object, key
 * state and point, and must assign pdwEffect.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace DDSLibrary
{
	[ComVisible(false)]
	public delegate void IDdsSurfaceEventControl_DDS_DragEnterEventHandler([In][MarshalAs(UnmanagedType.IUnknown)] object pDataObject, [In] int grfKeyState, [In] int x, [In] int y, out int pdwEffect);
}
