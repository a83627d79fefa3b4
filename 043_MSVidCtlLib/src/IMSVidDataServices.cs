/*
 * Declares the data-services feature as a hidden dual COM interface. It adds nothing to
 * IMSVidFeature except a redeclaration of IsEqualDevice at DispId 144, which keeps its vtable slot
 * and dispatch ID aligned with the base.
 */
using System;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace MSVidCtlLib
{
	[ComImport]
	[Guid("334125C1-77E5-11D3-B653-00C04F79498E")]
	[TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FHidden)]
	[DefaultMember("Name")]
	public interface IMSVidDataServices : IMSVidFeature
	{
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(144)]
		new bool IsEqualDevice([In][MarshalAs(UnmanagedType.Interface)] MSVidDevice Device);
	}
}
