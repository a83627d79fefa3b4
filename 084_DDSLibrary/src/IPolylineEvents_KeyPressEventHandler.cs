/*
 * Delegate matching KeyPress. The key arrives as a plain int.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace DDSLibrary
{
	[ComVisible(false)]
	public delegate void IPolylineEvents_KeyPressEventHandler([In] int Key);
}
