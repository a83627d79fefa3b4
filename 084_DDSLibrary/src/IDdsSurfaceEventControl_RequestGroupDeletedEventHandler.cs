using System.Runtime.InteropServices;

namespace DDSLibrary
{
	[ComVisible(false)]
	public delegate void IDdsSurfaceEventControl_RequestGroupDeletedEventHandler([In] int dwGroupID, [In][MarshalAs(UnmanagedType.IUnknown)] object pCtrl, out bool fRequest);
}
