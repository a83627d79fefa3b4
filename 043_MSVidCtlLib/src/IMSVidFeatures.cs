/*
 * Declares a COM collection of features that .NET code can walk with foreach and change through
 * Add and Remove.
 */
using System;
using System.Collections;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace MSVidCtlLib
{
	[ComImport]
	[TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FHidden)]
	[Guid("C5702CD5-9B79-11D3-B654-00C04F79498E")]
	public interface IMSVidFeatures : IEnumerable
	{
		/// <summary>
		/// DispId -4 is the standard new-enum ID. The custom marshaler wraps the COM enumerator
		/// that comes back as a .NET IEnumerator.
		/// </summary>
		[DispId(-4)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[TypeLibFunc((short)0x41)]
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		new IEnumerator GetEnumerator();

		[DispId(-553)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void Add([In][MarshalAs(UnmanagedType.Interface)] MSVidFeature pDB);

		/// <summary>
		/// Remove takes a VARIANT, so any automation value can identify the item. DispIds -553 and
		/// -555 are the standard add-item and remove-item IDs.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(-555)]
		void Remove([In][MarshalAs(UnmanagedType.Struct)] object v);
	}
}
