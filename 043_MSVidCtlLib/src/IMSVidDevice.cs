/*
 * Root device interface from which the feature and input device interfaces here derive. Its single
 * method, IsEqualDevice at DispId 144, compares this device with another through the native
 * object.
 */
using System;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace MSVidCtlLib
{
	[ComImport]
	[DefaultMember("Name")]
	[TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual)]
	[Guid("1C15D47C-911D-11D2-B632-00C04F79498E")]
	public interface IMSVidDevice
	{
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(144)]
		bool IsEqualDevice([In][MarshalAs(UnmanagedType.Interface)] MSVidDevice Device);
	}
}
