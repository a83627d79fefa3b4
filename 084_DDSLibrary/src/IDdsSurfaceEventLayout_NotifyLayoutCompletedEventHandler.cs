using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace DDSLibrary
{
	/// <summary>
	/// Raised once layout has finished.
	/// </summary>
	[TypeLibType(TypeLibTypeFlags.FHidden)]
	[ComVisible(false)]
	public delegate void IDdsSurfaceEventLayout_NotifyLayoutCompletedEventHandler();
}
