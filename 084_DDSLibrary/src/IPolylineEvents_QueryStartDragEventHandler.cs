/*
 * Parameterless delegate matching QueryStartDrag, kept out of COM by ComVisible(false).
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace DDSLibrary
{
	[ComVisible(false)]
	public delegate void IPolylineEvents_QueryStartDragEventHandler();
}
