/*
 * Wraps a COM collection of server function categories. Enumeration goes through GetEnumerator at
 * DispId -4, where the custom marshaler turns the COM enumerator into an IEnumerator.
 * BuildSchemaRowset takes a QEConnection and returns a QERowset, the same signature used by
 * QERowsetColumnsClass, QEServerFunctionsClass and QESortFieldsClass.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Collections;

namespace CRQUERYENGINE
{
	[Guid("B7E8606B-329E-11D4-AAA2-00902741F1FC")]
	[ClassInterface(ClassInterfaceType.None)]
	[ComImport]
	public class QEServerFunctionCategoriesClass : IQEServerFunctionCategories, QEServerFunctionCategories, IEnumerable
	{
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalCookie = "", MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		[DispId(-4)]
		[TypeLibFunc(TypeLibFuncFlags.FRestricted)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern IEnumerator GetEnumerator();
		[DispId(2)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern QERowset BuildSchemaRowset([In][MarshalAs(UnmanagedType.Interface)] QEConnection pConnection);
	}
}
