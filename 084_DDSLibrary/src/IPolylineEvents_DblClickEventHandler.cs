using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace DDSLibrary
{
	/// <summary>
	/// Bound to the stock DblClick event.
	/// </summary>
	[TypeLibType(TypeLibTypeFlags.FHidden)]
	[ComVisible(false)]
	public delegate void IPolylineEvents_DblClickEventHandler();
}
