/*
 * Wraps a COM collection of rowset columns: foreach walks it through GetEnumerator, and
 * BuildSchemaRowset, given a QEConnection, returns a QERowset.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Collections;

namespace CRQUERYENGINE
{
	[ClassInterface(ClassInterfaceType.None)]
	[Guid("210D3812-32A9-11D4-AAA2-00902741F1FC")]
	[ComImport]
	public class QERowsetColumnsClass : IQERowsetColumns, QERowsetColumns, IEnumerable
	{
		/// <summary>
		/// DispId -4 is the COM new-enum slot; the custom marshaler wraps the IEnumVARIANT it
		/// returns as an IEnumerator so C# foreach works, and FRestricted hides it from
		/// type-library browsers.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[TypeLibFunc(TypeLibFuncFlags.FRestricted)]
		[DispId(-4)]
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalCookie = "", MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		public virtual extern IEnumerator GetEnumerator();
		[DispId(2)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern QERowset BuildSchemaRowset([In][MarshalAs(UnmanagedType.Interface)] QEConnection pConnection);
	}
}
