/*
 * Parameterless delegate with the signature of the Click event, not visible to COM.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace DDSLibrary
{
	[ComVisible(false)]
	public delegate void IPolylineEvents_ClickEventHandler();
}
