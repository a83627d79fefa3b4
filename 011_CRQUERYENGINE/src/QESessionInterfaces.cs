/*
 * Declares managed bindings for a group of COM interfaces and two enums, so .NET code can call a
 * native engine's rowset hierarchy, collections, session factory, save and load objects, sort
 * fields and tables through runtime-callable wrappers. Each interface is ComImport with a fixed
 * GUID, so its calls go to the native object, and the declaration order of its members sets the
 * vtable slot each call uses. Collection interfaces expose a COM enumerator that a custom
 * marshaler turns into a .NET IEnumerator. The session hands out new engine objects. The saver and
 * loader translate between objects and integer save IDs.
 */
namespace CRQUERYENGINE
{
	using System.Reflection;
	using System.Runtime.CompilerServices;
	using System.Runtime.InteropServices;
	using System;


	/// <summary>
	/// _IQERowsetHiearchy Interface
	/// </summary>
	/// <remarks>
	/// _IQERowsetHiearchy Interface
	/// </remarks>
	[Guid("29E61DE1-7A1C-11D4-AAC8-00D0B75DB31F")]
	[InterfaceType(1)]
	[TypeLibType(0x190)]
	[ComImport]
	public interface IQERowsetHierarchy
	{
		/// <summary>
		/// InterfaceType(1) is InterfaceIsIUnknown, so this interface has no IDispatch part and its
		/// slots follow IUnknown's three in the order declared here: Invalidate, UseNullRecord,
		/// AttachChildRowset. Inserting or reordering members shifts those slots and makes calls
		/// land on the wrong native method.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		void Invalidate();
		[MethodImpl(MethodImplOptions.InternalCall)]
		void UseNullRecord();
		/// <summary>
		/// Both arguments cross as COM interface pointers. Without PreserveSig a failing HRESULT
		/// from the native side is raised as an exception rather than returned, which holds for
		/// every void method in this file.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		void AttachChildRowset([In] [MarshalAs(UnmanagedType.Interface)] QERowset pRowset, [In] [MarshalAs(UnmanagedType.Interface)] QELinkNode pLinkNode);
	}


	/// <summary>
	/// IQERowsets Interface
	/// </summary>
	/// <remarks>
	/// IQERowsets Interface
	/// </remarks>
	[Guid("9866E222-5E24-11D4-BF2A-00609708411E")]
	[TypeLibType(0x10C0)]
	[ComImport]
	public interface IQERowsets : IQEBase, System.Collections.IEnumerable
	{
		/// <summary>
		/// DispId -4 is DISPID_NEWENUM and TypeLibFunc(1) marks it restricted. The custom marshaler
		/// wraps the native IEnumVARIANT in an IEnumerator, so foreach over the collection works.
		/// The new modifier hides IEnumerable.GetEnumerator, so this declaration owns the interface
		/// slot instead of inheriting one.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[TypeLibFunc(1)]
		[DispId(-4)]
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		new System.Collections.IEnumerator GetEnumerator();
	}



	/// <summary>
	/// IQEServerFunctionArguments Interface
	/// </summary>
	/// <remarks>
	/// IQEServerFunctionArguments Interface
	/// </remarks>
	[Guid("B7E86072-329E-11D4-AAA2-00902741F1FC")]
	[TypeLibType(0x10C0)]
	[ComImport]
	public interface IQEServerFunctionArguments : IQEBase, System.Collections.IEnumerable
	{
		/// <summary>
		/// Same enumerator pattern as the rowset collection: the marshaler turns the native
		/// enumerator into an IEnumerator for foreach.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[TypeLibFunc(1)]
		[DispId(-4)]
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		new System.Collections.IEnumerator GetEnumerator();
	}
	


	/// <summary>
	/// IQEServerFunctionCategories Interface
	/// </summary>
	/// <remarks>
	/// IQEServerFunctionCategories Interface
	/// </remarks>
	[Guid("B7E8606A-329E-11D4-AAA2-00902741F1FC")]
	[TypeLibType(0x10C0)]
	[ComImport]
	public interface IQEServerFunctionCategories : IQEBase, System.Collections.IEnumerable
	{
		/// <summary>
		/// Enumerator slot for this collection, bound through the same custom marshaler as the
		/// other collections here.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[TypeLibFunc(1)]
		[DispId(-4)]
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		new System.Collections.IEnumerator GetEnumerator();
		/// <summary>
		/// The connection goes in and the rowset comes back as interface pointers. The returned
		/// wrapper keeps a COM reference until it is released or collected.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(2)]
		[return: MarshalAs(UnmanagedType.Interface)]
		QERowset BuildSchemaRowset([In] [MarshalAs(UnmanagedType.Interface)] QEConnection pConnection);
	}
	


	/// <summary>
	/// IQEServerFunctions Interface
	/// </summary>
	/// <remarks>
	/// IQEServerFunctions Interface
	/// </remarks>
	[Guid("B7E8606E-329E-11D4-AAA2-00902741F1FC")]
	[TypeLibType(0x10C0)]
	[ComImport]
	public interface IQEServerFunctions : IQEBase, System.Collections.IEnumerable
	{
		/// <summary>
		/// Enumerator for this collection. Its marshaler string must stay byte-for-byte identical,
		/// because the runtime loads the marshaler type by that name.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[TypeLibFunc(1)]
		[DispId(-4)]
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		new System.Collections.IEnumerator GetEnumerator();
		/// <summary>
		/// DispId 2 follows the enumerator. Late-bound callers reach this method by that id, so it
		/// must not change.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(2)]
		[return: MarshalAs(UnmanagedType.Interface)]
		QERowset BuildSchemaRowset([In] [MarshalAs(UnmanagedType.Interface)] QEConnection pConnection);
	}
	


	/// <summary>
	/// IQESession Interface
	/// </summary>
	/// <remarks>
	/// IQESession Interface
	/// </remarks>
	[Guid("B7E8605D-329E-11D4-AAA2-00902741F1FC")]
	[TypeLibType(0x10C0)]
	[ComImport]
	public interface IQESession : IQEBase
	{
		/// <summary>
		/// The default matchOptions value is compiled into each C# call site that omits it.
		/// Changing the default here only affects callers that are recompiled.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(5)]
		[return: MarshalAs(UnmanagedType.Interface)]
		QEConnection FindMatchingConnection([In] [MarshalAs(UnmanagedType.Interface)] QEConnection pConnection, [In] QEMatchConnectionOptionEnum matchOptions = QEMatchConnectionOptionEnum.QEMatchConnection_Default);
		/// <summary>
		/// Each factory from here through DispId 111 takes no arguments and returns a new engine
		/// object as an interface pointer. Late-bound clients dispatch by these ids, so they must
		/// not be renumbered.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(100)]
		[return: MarshalAs(UnmanagedType.Interface)]
		QEConnection CreateConnection();
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(101)]
		[return: MarshalAs(UnmanagedType.Interface)]
		QEProperty CreateProperty();
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(102)]
		[return: MarshalAs(UnmanagedType.Interface)]
		QERangeValue CreateRangeValue();
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(103)]
		[return: MarshalAs(UnmanagedType.Interface)]
		QESummaryField CreateSummaryField();
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(104)]
		[return: MarshalAs(UnmanagedType.Interface)]
		QEQueryInfo CreateQueryInfo();
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(105)]
		[return: MarshalAs(UnmanagedType.Interface)]
		QERangeInfoNode CreateRangeInfoNode();
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(106)]
		[return: MarshalAs(UnmanagedType.Interface)]
		QEJoinNode CreateJoinNode();
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(107)]
		[return: MarshalAs(UnmanagedType.Interface)]
		QELinkNode CreateLinkNode();
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(108)]
		[return: MarshalAs(UnmanagedType.Interface)]
		QELink CreateLink();
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(109)]
		[return: MarshalAs(UnmanagedType.Interface)]
		QESessionSaver CreateSessionSaver();
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(110)]
		[return: MarshalAs(UnmanagedType.Interface)]
		QESessionLoader CreateSessionLoader();
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(111)]
		[return: MarshalAs(UnmanagedType.Interface)]
		QEParameterValue CreateParameterValue();
		/// <summary>
		/// vtRowsetData is marshaled as a VARIANT, so the managed value passed is converted first;
		/// for example, a byte[] becomes a SAFEARRAY of bytes. dataFormat travels alongside it.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(0x70)]
		[return: MarshalAs(UnmanagedType.Interface)]
		QERowset LoadRowset([In] [MarshalAs(UnmanagedType.Struct)] object vtRowsetData, [In] QESaveFormatEnum dataFormat);
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(0x72)]
		void NewDatabaseDllInstalled();
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(0x73)]
		[return: MarshalAs(UnmanagedType.Interface)]
		QEParameterValues CreateParameterValues();
	}



	/// <summary>
	/// IQESessionLoader Interface
	/// </summary>
	/// <remarks>
	/// IQESessionLoader Interface
	/// </remarks>
	[Guid("D1467025-9ECD-11D4-AACA-00D0B75DB31F")]
	[TypeLibType(0x10C0)]
	[ComImport]
	public interface IQESessionLoader : IQEBase
	{
		/// <summary>
		/// Load takes only a format value; the loader's other state is held on the native object.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(4)]
		void Load([In] QESaveFormatEnum dataFormat);
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(5)]
		void LoadFinished();
		/// <summary>
		/// The result arrives as a bare IUnknown typed object. Casting it to a specific interface
		/// triggers QueryInterface and throws InvalidCastException if the native object lacks that
		/// interface. It is the inverse of the saver's GetSaveIDForObject: an int goes in and an
		/// object comes out.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(6)]
		[return: MarshalAs(UnmanagedType.IUnknown)]
		object GetObjectForSaveID([In] int saveID);
	}
	


	/// <summary>
	/// IQESessionSaver Interface
	/// </summary>
	/// <remarks>
	/// IQESessionSaver Interface
	/// </remarks>
	[Guid("D1467027-9ECD-11D4-AACA-00D0B75DB31F")]
	[TypeLibType(0x10C0)]
	[ComImport]
	public interface IQESessionSaver : IQEBase
	{
		/// <summary>
		/// objectsToSave crosses as a VARIANT, and saveOptions defaults to QESave_Default at the
		/// call site when omitted.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(3)]
		void Save([In] [MarshalAs(UnmanagedType.Struct)] object objectsToSave, [In] QESaveFormatEnum saveFormat, [In] QESaveOptionEnum saveOptions = QESaveOptionEnum.QESave_Default);
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(4)]
		void SaveFinished();
		/// <summary>
		/// The object is passed as IUnknown, so any wrapper of the native object can be given. The
		/// returned int is the key that the loader's GetObjectForSaveID accepts.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(5)]
		int GetSaveIDForObject([In] [MarshalAs(UnmanagedType.IUnknown)] object pObject);
	}
	


	/// <summary>
	/// IQESortFields Interface
	/// </summary>
	/// <remarks>
	/// IQESortFields Interface
	/// </remarks>
	[Guid("210D380A-32A9-11D4-AAA2-00902741F1FC")]
	[DefaultMember("Item")]
	[TypeLibType(0x10C0)]
	[ComImport]
	public interface IQESortFields : IQEBase, System.Collections.IEnumerable
	{
		/// <summary>
		/// Enumerator for sort fields. DispId -4 lets late-bound for-each loops find it without a
		/// name lookup.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(-4)]
		[TypeLibFunc(1)]
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		new System.Collections.IEnumerator GetEnumerator();
		/// <summary>
		/// DispId 0 together with DefaultMember("Item") makes this the default member. The sort
		/// field comes back through the out parameter rather than a return value, so C# callers
		/// write Item(0, out var sortField).
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(0)]
		void Item([In] [MarshalAs(UnmanagedType.Struct)] object index, [MarshalAs(UnmanagedType.Interface)] out QESortField ppSortField);
		/// <summary>
		/// sortAscending marshals as a VARIANT_BOOL, the COM interop default for bool.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(3)]
		void Add([In] [MarshalAs(UnmanagedType.Interface)] IQEField pField, [In] bool sortAscending);
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(4)]
		void Remove([In] [MarshalAs(UnmanagedType.Struct)] object index);
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(5)]
		[return: MarshalAs(UnmanagedType.Interface)]
		QERowset BuildSchemaRowset([In] [MarshalAs(UnmanagedType.Interface)] QEConnection pConnection);
		/// <summary>
		/// One call returns both the field and its direction for the given index through two out
		/// parameters.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(6)]
		void GetSortInfo([In] [MarshalAs(UnmanagedType.Struct)] object index, [MarshalAs(UnmanagedType.Interface)] out IQEField ppField, out bool sortAscending);
	}


	/// <summary>
	/// IQETable Interface
	/// </summary>
	/// <remarks>
	/// IQETable Interface
	/// </remarks>
	[Guid("210D37F9-32A9-11D4-AAA2-00902741F1FC")]
	[TypeLibType(0x10C0)]
	[ComImport]
	public interface IQETable : IQEBase
	{
		/// <summary>
		/// Resync reports four separate change results: table, fields, parameters and indexes. Each
		/// is a QEChangeTypeEnum whose members are distinct bits, so test a result with bitwise AND
		/// instead of equality.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(12)]
		void Resync([In] [MarshalAs(UnmanagedType.Interface)] QEParameterValues parameterValues, out QEChangeTypeEnum pTableChanges, out QEChangeTypeEnum pFieldChanges, out QEChangeTypeEnum pParameterChanges, out QEChangeTypeEnum pIndexChanges);
		/// <summary>
		/// Declared as a method with SpecialName and a get_ prefix rather than as a C# property
		/// because it takes an argument. The argument is Optional and marshaled as a VARIANT.
		/// TypeLibFunc(0x40) marks it hidden.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[SpecialName]
		[DispId(15)]
		[TypeLibFunc(0x40)]
		[return: MarshalAs(UnmanagedType.Interface)]
		QERowset get_Rowset([In] [Optional] [MarshalAs(UnmanagedType.Struct)] object parameterValueInfo);
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(0x10)]
		[return: MarshalAs(UnmanagedType.Interface)]
		QETable MakeCopy();
		/// <summary>
		/// Both strings are marshaled as BSTRs. size and attributes_ pass through as plain ints.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(0x11)]
		[TypeLibFunc(0x40)]
		[return: MarshalAs(UnmanagedType.Interface)]
		IQEField MakeField([In] [MarshalAs(UnmanagedType.BStr)] string pName, [In] [MarshalAs(UnmanagedType.BStr)] string pDesc, [In] QEValueTypeEnum pDataType, [In] QEFieldKindEnum pFieldKind, [In] int size, [In] int attributes_);
		/// <summary>
		/// nullable, multipleVals and ranges each marshal as VARIANT_BOOL. defValue is converted to
		/// a VARIANT like the other object parameters.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(0x12)]
		[TypeLibFunc(0x40)]
		[return: MarshalAs(UnmanagedType.Interface)]
		QEParameter MakeParameter([In] [MarshalAs(UnmanagedType.BStr)] string pName, [In] [MarshalAs(UnmanagedType.BStr)] string pDesc, [In] QEParameterDirectionEnum direction, [In] QEValueTypeEnum pDataType, [In] int size, [In] int attributes_, [In] bool nullable, [In] bool multipleVals, [In] bool ranges, [In] [MarshalAs(UnmanagedType.Struct)] object defValue);
		/// <summary>
		/// A narrower form of Resync that reports only table and parameter changes.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(0x16)]
		void ResyncParameters(out QEChangeTypeEnum pTableChanges, out QEChangeTypeEnum pParameterChanges);
		/// <summary>
		/// Has the get_ form without SpecialName, so C# sees it as an ordinary method call, not a
		/// property.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(0x1a)]
		[return: MarshalAs(UnmanagedType.Interface)]
		QEFields get_CurrentFields();
	}
	


	/// <summary>
	/// IQETables Interface
	/// </summary>
	/// <remarks>
	/// IQETables Interface
	/// </remarks>
	[Guid("210D37F5-32A9-11D4-AAA2-00902741F1FC")]
	[TypeLibType(0x10C0)]
	[ComImport]
	public interface IQETables : IQEBase, System.Collections.IEnumerable
	{
		/// <summary>
		/// Here DispId comes before the marshaler attribute, but attribute order does not matter.
		/// The enumerator behaves like the other collections' enumerators.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(-4)]
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		[TypeLibFunc(1)]
		new System.Collections.IEnumerator GetEnumerator();
		/// <summary>
		/// Add, Remove and Refresh take DispIds 2 to 4, and BuildSchemaRowset follows at 5.
		/// Remove's index is a VARIANT.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(2)]
		void Add([In] [MarshalAs(UnmanagedType.Interface)] QETable pTable);
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(3)]
		void Remove([In] [MarshalAs(UnmanagedType.Struct)] object index);
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(4)]
		void Refresh();
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(5)]
		[return: MarshalAs(UnmanagedType.Interface)]
		QERowset BuildSchemaRowset([In] [MarshalAs(UnmanagedType.Interface)] QEConnection pConnection);
	}
	


	/// <summary>
	/// IQETypeMappingItems Interface
	/// </summary>
	/// <remarks>
	/// IQETypeMappingItems Interface
	/// </remarks>
	[Guid("B7E86076-329E-11D4-AAA2-00902741F1FC")]
	[TypeLibType(0x10C0)]
	[ComImport]
	public interface IQETypeMappingItems : IQEBase, System.Collections.IEnumerable
	{
		/// <summary>
		/// Enumerator for the type mapping collection, using the same marshaler as the rest.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[TypeLibFunc(1)]
		[DispId(-4)]
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		new System.Collections.IEnumerator GetEnumerator();
	}
	
	/// <summary>
	/// Numbering starts at 1, so default(QEChildLookupOrderEnum), which is 0, matches no named
	/// member. TypeLibType(0x10) marks the enum hidden in the type library.
	/// </summary>
	[Guid("E2928211-7ED0-11D4-AAC9-00D0B75DB31F")]
	[TypeLibType(0x10)]
	public enum QEChildLookupOrderEnum
	{
		QEChildLookup_AllCombinations = 1,
		QEChildLookup_AllAtOnce = 2,
		QEChildLookup_OneAtATime = 3,
		QEChildLookup_AllAtOnce_BackwardCompatible = 4
	}

	/// <summary>
	/// Every nonzero member is a single bit (1, 2, 4, 8, 16), so a combined value such as Added |
	/// Modified = 5 cannot be mistaken for any one member.
	/// </summary>
	[Guid("3848C0B1-32AB-11D4-AAA2-00902741F1FC")]
	public enum QEChangeTypeEnum
	{
		/// <summary>
		/// Zero is the only value that means no change. Check it with equality, since ANDing with 0
		/// is always 0.
		/// </summary>
		QEChange_None,
		QEChange_Added = 1,
		QEChange_Removed = 2,
		QEChange_Modified = 4,
		QEChange_Reordered = 8,
		/// <summary>
		/// The value 0x10 is 16, the fifth bit, next after Reordered's 8.
		/// </summary>
		QEChanged_MinimallyModified = 0x10
	}
}
