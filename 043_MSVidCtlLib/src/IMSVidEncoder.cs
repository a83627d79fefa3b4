/*
 * Declares the encoder as a dual COM feature interface. Unlike the closed-captioning and
 * data-services interfaces, it is not marked hidden. Its only member repeats IsEqualDevice at
 * DispId 144, so its slot lines up with IMSVidFeature.
 */
using System;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace MSVidCtlLib
{
	[ComImport]
	[TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual)]
	[DefaultMember("Name")]
	[Guid("C0020FD4-BEE7-43D9-A495-9F213117103D")]
	public interface IMSVidEncoder : IMSVidFeature
	{
		[DispId(144)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		new bool IsEqualDevice([In][MarshalAs(UnmanagedType.Interface)] MSVidDevice Device);
	}
}
