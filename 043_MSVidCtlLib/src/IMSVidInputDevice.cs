/*
 * Declares an input device as a dual COM interface over IMSVidDevice that repeats IsEqualDevice at
 * DispId 144. It adds IsViewable, which returns a bool, and View, and both take the candidate
 * source by reference as a VARIANT.
 */
using System;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace MSVidCtlLib
{
	[ComImport]
	[Guid("37B0353D-A4C8-11D2-B634-00C04F79498E")]
	[DefaultMember("Name")]
	[TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual)]
	public interface IMSVidInputDevice : IMSVidDevice
	{
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(144)]
		new bool IsEqualDevice([In][MarshalAs(UnmanagedType.Interface)] MSVidDevice Device);

		[DispId(21)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		bool IsViewable([In][MarshalAs(UnmanagedType.Struct)] ref object v);

		[DispId(22)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void View([In][MarshalAs(UnmanagedType.Struct)] ref object v);
	}
}
