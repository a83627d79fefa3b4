/*
 * Declares the event interface that PolylineClass names as its source. QueryStartDrag uses the
 * custom dispatch id 11. Click, DblClick and KeyPress use the negative standard stock-event ids,
 * and their PreserveSig means no HRESULT is turned into an exception.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace DDSLibrary
{
	[Guid("AB36DE5F-2BF4-11CE-AB3C-00AA004404FB")]
	[TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
	[ComImport]
	public interface IPolylineEvents
	{
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(11)]
		void QueryStartDrag();

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[PreserveSig]
		[DispId(-601)]
		void DblClick();

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(-600)]
		[PreserveSig]
		void Click();

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[PreserveSig]
		[DispId(-603)]
		void KeyPress([In] int Key);
	}
}
