using System.Runtime.InteropServices;

namespace DDSLibrary
{
	[ComVisible(false)]
	public delegate void IDdsSurfaceEventControl_RequestControlMoveEventHandler([In][MarshalAs(UnmanagedType.IUnknown)] object pCtrl, out bool fRequest);
}
