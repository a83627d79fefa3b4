/*
 * Delegate matching DDS_Drop. A handler must assign pdwEffect before returning, as C# requires for
 * out parameters.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace DDSLibrary
{
	[ComVisible(false)]
	public delegate void IDdsSurfaceEventControl_DDS_DropEventHandler([In][MarshalAs(UnmanagedType.IUnknown)] object pDataObject, [In] int grfKeyState, [In] int x, [In] int y, out int pdwEffect);
}
