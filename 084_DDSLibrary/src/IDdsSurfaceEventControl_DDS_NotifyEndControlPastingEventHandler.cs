using System.Runtime.InteropServices;

namespace DDSLibrary
{
	[ComVisible(false)]
	public delegate void IDdsSurfaceEventControl_DDS_NotifyEndControlPastingEventHandler([In][MarshalAs(UnmanagedType.IUnknown)] object pDataObject, [In] int eEventContext);
}
