using System.Runtime.InteropServices;

namespace DDSLibrary
{
	[ComVisible(false)]
	public delegate void IDdsSurfaceEventControl_FormRightClickConnectorEventHandler([In][MarshalAs(UnmanagedType.IUnknown)] object pDiagShape, [In] int x, [In] int y);
}
