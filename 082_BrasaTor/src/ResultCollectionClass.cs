/*
 * Creating this class instantiates the COM result collection registered under its Guid, and
 * enumeration is forwarded to that COM object.
 */
using System;
using System.Collections;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace BrasaTor
{
	[Guid("7F212E04-719B-43EA-81D2-7DFFF56BE1BD")]


	[TypeLibType(2)]


	[ClassInterface(ClassInterfaceType.None)]


	[ComImport]


	public class ResultCollectionClass : IResultCollection, ResultCollection, IEnumerable
	{
		/// <summary>
		/// One extern GetEnumerator serves both IResultCollection and IEnumerable, so foreach over
		/// either type reaches the same COM enumerator.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(64), DispId(-4)]


		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]


		public virtual extern IEnumerator GetEnumerator();
	}
}
