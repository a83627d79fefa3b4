/*
 * Wraps a COM collection of rowsets for enumeration. GetEnumerator sits at DispId -4, the COM
 * new-enum slot. The custom marshaler converts the IEnumVARIANT the object returns into an
 * IEnumerator, so C# can foreach over the rowsets.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Collections;

namespace CRQUERYENGINE
{
	[ClassInterface(ClassInterfaceType.None)]
	[Guid("9866E223-5E24-11D4-BF2A-00609708411E")]
	[ComImport]
	public class QERowsetsClass : IQERowsets, QERowsets, IEnumerable
	{
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(-4)]
		[TypeLibFunc(TypeLibFuncFlags.FRestricted)]
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalCookie = "", MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		public virtual extern IEnumerator GetEnumerator();
	}
}
