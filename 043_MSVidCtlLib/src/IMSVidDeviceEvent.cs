/*
 * Declares the device event interface. StateChange reports a device together with its previous and
 * new state as plain ints, and DefaultMember marks StateChange as the interface's default member.
 */
using System;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace MSVidCtlLib
{
	[ComImport]
	[Guid("1C15D480-911D-11D2-B632-00C04F79498E")]
	[TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FOleAutomation)]
	[DefaultMember("StateChange")]
	public interface IMSVidDeviceEvent
	{
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void StateChange([In][MarshalAs(UnmanagedType.Interface)] MSVidDevice lpd, [In] int oldState, [In] int newState);
	}
}
