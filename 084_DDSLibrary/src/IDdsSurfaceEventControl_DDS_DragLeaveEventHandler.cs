/*
 * Parameterless delegate matching DDS_DragLeave, hidden from COM by ComVisible(false).
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace DDSLibrary
{
	[ComVisible(false)]
	public delegate void IDdsSurfaceEventControl_DDS_DragLeaveEventHandler();
}
