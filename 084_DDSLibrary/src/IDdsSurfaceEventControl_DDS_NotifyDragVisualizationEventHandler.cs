using System.Runtime.InteropServices;

namespace DDSLibrary
{
	[ComVisible(false)]
	public delegate void IDdsSurfaceEventControl_DDS_NotifyDragVisualizationEventHandler([In][MarshalAs(UnmanagedType.IUnknown)] object pDataObject, [In] int grfKeyState, [In] int x, [In] int y, [In] int fShow);
}
