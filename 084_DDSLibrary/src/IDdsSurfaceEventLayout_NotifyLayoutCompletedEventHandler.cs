/*
 * Parameterless delegate matching NotifyLayoutCompleted, hidden from COM by ComVisible(false).
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace DDSLibrary
{
	[ComVisible(false)]
	public delegate void IDdsSurfaceEventLayout_NotifyLayoutCompletedEventHandler();
}
