/*
 * Delegate matching DDS_Zoom. pNewZoom is ref, so a handler can change the zoom value that goes
 * back.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace DDSLibrary
{
	[ComVisible(false)]
	public delegate void IDdsSurfaceEventControl_DDS_ZoomEventHandler([In][Out] ref short pNewZoom, [In] short Zoom);
}
