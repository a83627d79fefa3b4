/*
 * Declares a vtable-only COM graph segment that links to one segment upstream and one downstream.
 * Because the interface is IUnknown-based, .NET does not carry the base vtable over. The base
 * members, GetClassID through Decompose, are therefore redeclared with new in base order ahead of
 * the three new methods. Moving any of them shifts every later slot and breaks calls.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace MSVidCtlLib
{
	[ComImport]
	[InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
	[Guid("1C15D483-911D-11D2-B632-00C04F79498E")]
	public interface IMSVidCompositionSegment : IMSVidGraphSegment
	{
		/// <summary>
		/// GetClassID comes first because it fills the IPersist slot that IMSVidGraphSegment itself
		/// starts from.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		new void GetClassID(out Guid pClassID);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		new void EnumFilters([MarshalAs(UnmanagedType.Interface)] out IEnumFilters pNewEnum);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		new void Build();

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		new void PreRun();

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		new void PostRun();

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		new void PreStop();

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		new void PostStop();

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		new void OnEventNotify(int lEventCode, [ComAliasName("MSVidCtlLib.LONG_PTR")] int lEventParm1, [ComAliasName("MSVidCtlLib.LONG_PTR")] int lEventParm2);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		new void Decompose();

		/// <summary>
		/// Compose takes both neighbours in one call, and Up and Down hand them back through out
		/// parameters.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void Compose([In][MarshalAs(UnmanagedType.Interface)] IMSVidGraphSegment upstream, [In][MarshalAs(UnmanagedType.Interface)] IMSVidGraphSegment downstream);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void Up([MarshalAs(UnmanagedType.Interface)] out IMSVidGraphSegment upstream);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void Down([MarshalAs(UnmanagedType.Interface)] out IMSVidGraphSegment downstream);
	}
}
