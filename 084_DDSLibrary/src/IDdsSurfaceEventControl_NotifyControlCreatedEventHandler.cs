using System.Runtime.InteropServices;

namespace DDSLibrary
{
	[ComVisible(false)]
	public delegate void IDdsSurfaceEventControl_NotifyControlCreatedEventHandler([In][MarshalAs(UnmanagedType.IUnknown)] object pDiagObject);
}
