using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace DDSLibrary
{
	/// <summary>
	/// Takes no arguments and returns no answer.
	/// </summary>
	[ComVisible(false)]
	[TypeLibType(TypeLibTypeFlags.FHidden)]
	public delegate void IPolylineEvents_QueryStartDragEventHandler();
}
