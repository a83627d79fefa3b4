/*
 * Declares file playback as a hidden dual COM interface over IMSVidPlayback. It redeclares the
 * inherited members with new, so their vtable slots and DispIds stay as in the base.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace MSVidCtlLib
{
	[ComImport]
	[TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FHidden)]
	[Guid("37B03539-A4C8-11D2-B634-00C04F79498E")]
	public interface IMSVidFilePlayback : IMSVidPlayback
	{
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(144)]
		new bool IsEqualDevice([In][MarshalAs(UnmanagedType.Interface)] MSVidDevice Device);

		/// <summary>
		/// IsViewable and View keep DispIds 21 and 22, the same IDs that IMSVidInputDevice uses for
		/// them. Both take the source by reference as a VARIANT.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(21)]
		new bool IsViewable([In][MarshalAs(UnmanagedType.Struct)] ref object v);

		[DispId(22)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		new void View([In][MarshalAs(UnmanagedType.Struct)] ref object v);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(35)]
		new void Run();

		[DispId(36)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		new void Pause();

		[DispId(37)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		new void Stop();

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(39)]
		new void Step([In] int lStep);
	}
}
