/*
 * Delegate matching NotifyGroupDeleted. It receives only the numeric group id.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace DDSLibrary
{
	[ComVisible(false)]
	public delegate void IDdsSurfaceEventControl_NotifyGroupDeletedEventHandler([In] int dwGroupID);
}
