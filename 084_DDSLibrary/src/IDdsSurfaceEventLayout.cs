/*
 * Declares a dual COM interface of three layout callbacks, reached by dispatch ids 1 to 3.
 * RequestContinueLayout's bool is the COM return value, and a failing HRESULT throws.
 * NotifyLayoutCompleted uses PreserveSig, which suppresses that exception.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace DDSLibrary
{
	[Guid("AB36DE47-2BF4-11CE-AB3C-00AA004404FB")]
	[TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
	[ComImport]
	public interface IDdsSurfaceEventLayout
	{
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1)]
		void RequestLayout([In][MarshalAs(UnmanagedType.IUnknown)] object pCtrl, out bool fRequest);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(2)]
		bool RequestContinueLayout();

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[PreserveSig]
		[DispId(3)]
		void NotifyLayoutCompleted();
	}
}
