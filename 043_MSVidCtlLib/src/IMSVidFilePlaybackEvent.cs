/*
 * Adds EndOfMedia to the playback event interface. Its only argument is a video playback device.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace MSVidCtlLib
{
	[ComImport]
	[TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FOleAutomation | TypeLibTypeFlags.FHidden)]
	[Guid("37B0353A-A4C8-11D2-B634-00C04F79498E")]
	public interface IMSVidFilePlaybackEvent : IMSVidPlaybackEvent
	{
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void EndOfMedia([In][MarshalAs(UnmanagedType.Interface)] MSVidVideoPlaybackDevice lpd);
	}
}
