using System.Runtime.InteropServices;

namespace DDSLibrary
{
	[ComVisible(false)]
	public delegate void IDdsSurfaceEventControl_DDS_RequestControlPasteEventHandler([In][MarshalAs(UnmanagedType.IUnknown)] object pDataObject, [In][MarshalAs(UnmanagedType.IUnknown)] object pDDO, [In] int eEventContext, [In] int x, [In] int y);
}
