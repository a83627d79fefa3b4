/*
 * Delegate matching RequestDrop. A handler answers through fRequest, which it must assign before
 * returning.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace DDSLibrary
{
	[ComVisible(false)]
	public delegate void IDdsSurfaceEventControl_RequestDropEventHandler([In] int dropEffect, out bool fRequest);
}
