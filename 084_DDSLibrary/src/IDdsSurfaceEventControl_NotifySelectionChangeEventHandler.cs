using System.Runtime.InteropServices;

namespace DDSLibrary
{
	[ComVisible(false)]
	public delegate void IDdsSurfaceEventControl_NotifySelectionChangeEventHandler([In][MarshalAs(UnmanagedType.IUnknown)] object pDDO, [In] bool fSelected);
}
