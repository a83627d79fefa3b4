using System.Runtime.InteropServices;

namespace DDSLibrary
{
	[ComVisible(false)]
	public delegate void IDdsSurfaceEventControl_RequestControlDeletedEventHandler([In][MarshalAs(UnmanagedType.IUnknown)] object pDiagObject, out bool fRequest);
}
