/*
 * Delegate matching DDS_DragOver. A handler gets key state and point but no data object, and must
 * set pdwEffect.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace DDSLibrary
{
	[ComVisible(false)]
	public delegate void IDdsSurfaceEventControl_DDS_DragOverEventHandler([In] int grfKeyState, [In] int x, [In] int y, out int pdwEffect);
}
