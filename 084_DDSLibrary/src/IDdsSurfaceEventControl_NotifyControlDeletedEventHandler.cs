using System.Runtime.InteropServices;

namespace DDSLibrary
{
	[ComVisible(false)]
	public delegate void IDdsSurfaceEventControl_NotifyControlDeletedEventHandler([In][MarshalAs(UnmanagedType.IUnknown)] object pDiagObject);
}
