/*
 * Exposes a COM collection of searches to foreach, with enumeration driven by the COM object's own
 * enumerator.
 */
using System;
using System.Collections;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace BrasaTor
{
	[Guid("F0563E30-F0FB-4B64-86B6-617DCC9113F6")]


	[TypeLibType(4160)]


	[ComImport]


	public interface ISearchCollection : IEnumerable
	{
		/// <summary>
		/// DispId -4 names the standard enumerator member, and the custom marshaler wraps the COM
		/// IEnumVARIANT as an IEnumerator.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(64), DispId(-4)]


		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]


		new IEnumerator GetEnumerator();
	}
}
