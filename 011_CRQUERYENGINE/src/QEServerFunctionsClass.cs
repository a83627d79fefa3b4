/*
 * Wraps a COM collection of server functions with the same pair of members as the categories
 * collection. The enumerator at DispId -4 is marshaled to an IEnumerator for foreach.
 * BuildSchemaRowset at DispId 2 takes a QEConnection, such as one from
 * QESessionClass.CreateConnection, and returns a QERowset that can be passed on to
 * QERowsetClass.AttachChildRowset.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Collections;

namespace CRQUERYENGINE
{
	[Guid("B7E8606F-329E-11D4-AAA2-00902741F1FC")]
	[ClassInterface(ClassInterfaceType.None)]
	[ComImport]
	public class QEServerFunctionsClass : IQEServerFunctions, QEServerFunctions, IEnumerable
	{
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalCookie = "", MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		[DispId(-4)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[TypeLibFunc(TypeLibFuncFlags.FRestricted)]
		public virtual extern IEnumerator GetEnumerator();
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(2)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern QERowset BuildSchemaRowset([In][MarshalAs(UnmanagedType.Interface)] QEConnection pConnection);
	}
}
