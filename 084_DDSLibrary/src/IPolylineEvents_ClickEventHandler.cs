using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace DDSLibrary
{
	/// <summary>
	/// Bound to the stock Click event of IPolylineEvents.
	/// </summary>
	[TypeLibType(TypeLibTypeFlags.FHidden)]
	[ComVisible(false)]
	public delegate void IPolylineEvents_ClickEventHandler();
}
