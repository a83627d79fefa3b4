/*
 * Lets managed code enumerate a COM result collection with foreach, where each item comes from the
 * COM side's enumerator.
 */
using System;
using System.Collections;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace BrasaTor
{
	[Guid("6378260C-B855-49E2-AF54-9E2FC84D94EF")]


	[TypeLibType(4160)]


	[ComImport]


	public interface IResultCollection : IEnumerable
	{
		/// <summary>
		/// The custom marshaler turns the COM IEnumVARIANT into an IEnumerator, which also fulfils
		/// IEnumerable's contract.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(64), DispId(-4)]


		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]


		new IEnumerator GetEnumerator();
	}
}
