/*
 * Extends the closed-captioning interface under a new interface ID. Its only member redeclares
 * IsEqualDevice at DispId 144, so callers reach the same members through either interface.
 */
using System;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace MSVidCtlLib
{
	[ComImport]
	[TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FHidden)]
	[Guid("E00CB864-A029-4310-9987-A873F5887D97")]
	[DefaultMember("Name")]
	public interface IMSVidClosedCaptioning2 : IMSVidClosedCaptioning
	{
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(144)]
		new bool IsEqualDevice([In][MarshalAs(UnmanagedType.Interface)] MSVidDevice Device);
	}
}
