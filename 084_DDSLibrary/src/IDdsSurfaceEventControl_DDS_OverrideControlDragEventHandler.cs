/*
 * Delegate mirroring DDS_OverrideControlDrag. A handler must assign every out parameter, and it
 * receives prgpDDOMove as a raw IntPtr whose memory it works with directly.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace DDSLibrary
{
	[ComVisible(false)]
	public delegate void IDdsSurfaceEventControl_DDS_OverrideControlDragEventHandler([In][MarshalAs(UnmanagedType.IUnknown)] ref object rgpDDO, [In] int cDDO, [In] int eEventContext, [MarshalAs(UnmanagedType.IUnknown)] out object ppDataObj, [MarshalAs(UnmanagedType.IUnknown)] out object ppDragSource, [Out] IntPtr prgpDDOMove, out int pcDDOMove, out int pfNotifyDragInDiagram, out int pfDoRubberBanding);
}
