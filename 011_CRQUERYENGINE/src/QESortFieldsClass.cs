/*
 * Wraps a COM collection of sort fields. Add puts in an IQEField with a direction, and Remove
 * drops an entry by an index passed as a VARIANT. Entries are read back either as QESortField
 * objects through Item or as field-and-direction pairs through GetSortInfo. Enumeration and
 * BuildSchemaRowset follow the same pattern as the other collections.
 */
using System;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Collections;

namespace CRQUERYENGINE
{
	[Guid("210D380B-32A9-11D4-AAA2-00902741F1FC")]
	[ClassInterface(ClassInterfaceType.None)]
	[DefaultMember("Item")]
	[ComImport]
	public class QESortFieldsClass : IQESortFields, QESortFields, IEnumerable
	{
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(-4)]
		[TypeLibFunc(TypeLibFuncFlags.FRestricted)]
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalCookie = "", MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		public virtual extern IEnumerator GetEnumerator();
		/// <summary>
		/// DispId 0 makes Item the COM default member, matching DefaultMember("Item"); the result
		/// comes back through an out parameter rather than a return value, so C# callers must
		/// supply an out variable.
		/// </summary>
		[DispId(0)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void Item([In][MarshalAs(UnmanagedType.Struct)] object index, [MarshalAs(UnmanagedType.Interface)] out QESortField ppSortField);
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(3)]
		public virtual extern void Add([In][MarshalAs(UnmanagedType.Interface)] IQEField pField, [In] bool sortAscending);
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(4)]
		public virtual extern void Remove([In][MarshalAs(UnmanagedType.Struct)] object index);
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(5)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern QERowset BuildSchemaRowset([In][MarshalAs(UnmanagedType.Interface)] QEConnection pConnection);
		/// <summary>
		/// Returns through two out parameters the same field and sortAscending pair that Add takes,
		/// for the entry at index.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(6)]
		public virtual extern void GetSortInfo([In][MarshalAs(UnmanagedType.Struct)] object index, [MarshalAs(UnmanagedType.Interface)] out IQEField ppField, out bool sortAscending);
	}
}
