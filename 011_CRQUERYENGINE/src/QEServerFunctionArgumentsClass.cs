/*
 * Wraps a COM collection of server function arguments so C# can foreach over it. GetEnumerator is
 * marked as the COM new-enum member (DispId -4) and is hidden from browsers by FRestricted. The
 * custom marshaler converts its IEnumVARIANT result to an IEnumerator.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Collections;

namespace CRQUERYENGINE
{
	[ClassInterface(ClassInterfaceType.None)]
	[Guid("B7E86073-329E-11D4-AAA2-00902741F1FC")]
	[ComImport]
	public class QEServerFunctionArgumentsClass : IQEServerFunctionArguments, QEServerFunctionArguments, IEnumerable
	{
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalCookie = "", MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[TypeLibFunc(TypeLibFuncFlags.FRestricted)]
		[DispId(-4)]
		public virtual extern IEnumerator GetEnumerator();
	}
}
