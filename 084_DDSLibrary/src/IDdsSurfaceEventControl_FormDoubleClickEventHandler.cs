using System.Runtime.InteropServices;

namespace DDSLibrary
{
	[ComVisible(false)]
	public delegate void IDdsSurfaceEventControl_FormDoubleClickEventHandler([In][MarshalAs(UnmanagedType.IUnknown)] object pDiagObject, [In] int x, [In] int y);
}
