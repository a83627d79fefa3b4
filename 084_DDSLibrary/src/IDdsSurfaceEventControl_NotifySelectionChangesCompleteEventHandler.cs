/*
 * Parameterless delegate matching NotifySelectionChangesComplete, kept out of COM by
 * ComVisible(false).
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace DDSLibrary
{
	[ComVisible(false)]
	public delegate void IDdsSurfaceEventControl_NotifySelectionChangesCompleteEventHandler();
}
