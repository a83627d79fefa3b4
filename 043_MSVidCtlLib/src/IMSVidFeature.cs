/*
 * Sits between IMSVidDevice and the feature interfaces here: closed captioning, data services and
 * encoder. It repeats IsEqualDevice at DispId 144 with new, so the vtable slot matches the base.
 */
using System;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace MSVidCtlLib
{
	[TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual)]
	[ComImport]
	[DefaultMember("Name")]
	[Guid("37B03547-A4C8-11D2-B634-00C04F79498E")]
	public interface IMSVidFeature : IMSVidDevice
	{
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(144)]
		new bool IsEqualDevice([In][MarshalAs(UnmanagedType.Interface)] MSVidDevice Device);
	}
}
