using System.Runtime.InteropServices;

namespace DDSLibrary
{
	[ComVisible(false)]
	public delegate void IDdsSurfaceEventLayout_RequestLayoutEventHandler([In][MarshalAs(UnmanagedType.IUnknown)] object pCtrl, out bool fRequest);
}
