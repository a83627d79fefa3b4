/*
 * Delegate matching RequestContinueLayout. A handler gives its answer as the bool return value.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace DDSLibrary
{
	[ComVisible(false)]
	public delegate bool IDdsSurfaceEventLayout_RequestContinueLayoutEventHandler();
}
