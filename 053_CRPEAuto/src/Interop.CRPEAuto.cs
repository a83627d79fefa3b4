/*
 * Declares late-bound COM interfaces that let managed code drive a reporting automation server's
 * collections, tables, formulas and page renderers. Every interface is IDispatch-only, so each
 * call goes through IDispatch::Invoke by the DispId on the member and not through a vtable slot;
 * member order does not matter, but each DispId must match the server's. Objects returned as
 * IDispatch come back as plain runtime-callable wrappers, and casting one to an interface here
 * queries the server for that interface's Guid. Parameters marked Struct travel as VARIANTs.
 */
using System;
using System.Runtime.InteropServices;

namespace CRPEAuto
{
	// Summary description of CRAreas.
	[ComImport]
	[Guid("665898D1-8F68-11D0-AA69-00A0C9274B91")]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[TypeLibType(TypeLibTypeFlags.FHidden |
		TypeLibTypeFlags.FDispatchable)]
	public interface ICRAreas
	{
		/// <summary>
		/// DispId -4 is the standard COM id for a collection's enumerator. The custom marshaler
		/// wraps the IEnumVARIANT that the server returns as an IEnumerator, which is what lets a
		/// C# foreach walk this collection. Each item arrives as an untyped object and must be cast
		/// before use.
		/// </summary>
		[DispId(-4)]
		[return:MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, " +
			"CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f1" +
			"1d50a3a")]
		System.Collections.IEnumerator GetEnumerator();
	}

	// Summary description of CRCrossTabGroups.
	[ComImport]
	[Guid("66589B91-8F68-11D0-AA69-00A0C9274B91")]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[TypeLibType(TypeLibTypeFlags.FHidden |
		TypeLibTypeFlags.FDispatchable)]
	public interface ICRCrossTabGroups
	{
		/// <summary>
		/// Field is sent as a VARIANT, so the caller can pass whatever value type the server
		/// accepts for a field. The new group comes back as a dispatch object.
		/// </summary>
		[DispId(5)]
		[return:MarshalAs(UnmanagedType.IDispatch)]
		object Add(
			[MarshalAs(UnmanagedType.Struct)] object Field);

		/// <summary>
		/// Index is a 32-bit integer sent unchanged; nothing on the managed side checks its range.
		/// A failing HRESULT from the server surfaces as an exception.
		/// </summary>
		[DispId(6)]
		void Delete(
			int Index);
		/// <summary>
		/// Uses the same enumerator pattern as the areas collection, so foreach works over the
		/// groups.
		/// </summary>
		[DispId(-4)]
		[return:MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, " +
			"CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f1" +
			"1d50a3a")]
		System.Collections.IEnumerator GetEnumerator();
	}

	// Summary description of CRDatabase.
	[ComImport]
	[Guid("66589941-8F68-11D0-AA69-00A0C9274B91")]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[TypeLibType(TypeLibTypeFlags.FHidden |
		TypeLibTypeFlags.FDispatchable)]
	public interface ICRDatabase
	{
		/// <summary>
		/// ToDllName is marshaled as a BSTR. Under dispatch, DoConvert is sent as a COM boolean.
		/// </summary>
		[DispId(7)]
		void ConvertDatabaseDriver(
			[MarshalAs(UnmanagedType.BStr)] string ToDllName,
			bool DoConvert);

		/// <summary>
		/// Takes no arguments and returns nothing, so a failure can only show up as an exception
		/// from the call.
		/// </summary>
		[DispId(8)]
		void Verify();
	}

	// Summary description of CRDatabaseFieldDefinitions.
	[ComImport]
	[Guid("66589C51-8F68-11D0-AA69-00A0C9274B91")]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[TypeLibType(TypeLibTypeFlags.FHidden |
		TypeLibTypeFlags.FDispatchable)]
	public interface ICRDatabaseFieldDefinitions
	{
		/// <summary>
		/// Enumerates field definitions; the items come back untyped and need casting.
		/// </summary>
		[DispId(-4)]
		[return:MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, " +
			"CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f1" +
			"1d50a3a")]
		System.Collections.IEnumerator GetEnumerator();
	}

	// Summary description of CRDatabaseLinks.
	[ComImport]
	[Guid("66589C31-8F68-11D0-AA69-00A0C9274B91")]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[TypeLibType(TypeLibTypeFlags.FHidden |
		TypeLibTypeFlags.FDispatchable)]
	public interface ICRDatabaseLinks
	{
		/// <summary>
		/// The two tables are passed as dispatch pointers, so they need to be COM objects the
		/// server can use. The field lists travel as VARIANTs. The three short arguments are 16-bit
		/// codes whose meanings the server defines.
		/// </summary>
		[DispId(5)]
		[return:MarshalAs(UnmanagedType.IDispatch)]
		object Add(
			[MarshalAs(UnmanagedType.IDispatch)] object pSrcTable,
			[MarshalAs(UnmanagedType.IDispatch)] object pDestTable,
			[MarshalAs(UnmanagedType.Struct)] object srcFields,
			[MarshalAs(UnmanagedType.Struct)] object destFields,
			short joinType,
			short lookUpType,
			bool partialMatchEnabled,
			short indexInUse);

		/// <summary>
		/// Removes a link by integer index; the index is passed through without any managed-side
		/// check.
		/// </summary>
		[DispId(6)]
		void Delete(
			int Index);
		/// <summary>
		/// Standard enumerator over the links collection.
		/// </summary>
		[DispId(-4)]
		[return:MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, " +
			"CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f1" +
			"1d50a3a")]
		System.Collections.IEnumerator GetEnumerator();
	}

	// Summary description of CRDatabaseParameters.
	[ComImport]
	[Guid("66589C41-8F68-11D0-AA69-00A0C9274B91")]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[TypeLibType(TypeLibTypeFlags.FHidden |
		TypeLibTypeFlags.FDispatchable)]
	public interface ICRDatabaseParameters
	{
		/// <summary>
		/// Enumeration is the only operation exposed here, because this interface declares no Add
		/// or Delete.
		/// </summary>
		[DispId(-4)]
		[return:MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, " +
			"CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f1" +
			"1d50a3a")]
		System.Collections.IEnumerator GetEnumerator();
	}

	// Summary description of CRDatabaseTable.
	[ComImport]
	[Guid("66589C21-8F68-11D0-AA69-00A0C9274B91")]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[TypeLibType(TypeLibTypeFlags.FHidden |
		TypeLibTypeFlags.FDispatchable)]
	public interface ICRDatabaseTable
	{
		/// <summary>
		/// The COM boolean result is converted to a managed bool.
		/// </summary>
		[DispId(15)]
		bool TestConnectivity();

		/// <summary>
		/// Only ServerName is required. The three optional VARIANTs can be omitted, and the interop
		/// layer then passes Type.Missing so the server sees them as absent. For example,
		/// SetLogOnInfo("srv") leaves database, user and password unset by this call.
		/// </summary>
		[DispId(16)]
		void SetLogOnInfo(
			[MarshalAs(UnmanagedType.BStr)] string ServerName,
			[Optional, MarshalAs(UnmanagedType.Struct)] object DatabaseName,
			[Optional, MarshalAs(UnmanagedType.Struct)] object UserID,
			[Optional, MarshalAs(UnmanagedType.Struct)] object Password);

		/// <summary>
		/// DataTag and Data are sent together, with Data as a VARIANT; GetPrivateData is the
		/// matching read.
		/// </summary>
		[DispId(17)]
		void SetPrivateData(
			int DataTag,
			[MarshalAs(UnmanagedType.Struct)] object Data);

		/// <summary>
		/// VariantType is a 16-bit code sent to the server. The VARIANT it returns is unboxed into
		/// a managed object whose runtime type depends on what the server put in it.
		/// </summary>
		[DispId(18)]
		[return:MarshalAs(UnmanagedType.Struct)]
		object GetPrivateData(
			short VariantType);

		/// <summary>
		/// Both credentials are required BSTRs; unlike SetLogOnInfo, this method has no optional
		/// arguments.
		/// </summary>
		[DispId(19)]
		void SetSessionInfo(
			[MarshalAs(UnmanagedType.BStr)] string SessionUserID,
			[MarshalAs(UnmanagedType.BStr)] string SessionPassword);

		/// <summary>
		/// Location is required. SubLocation and connectBuf are optional VARIANTs that can be left
		/// out.
		/// </summary>
		[DispId(22)]
		void SetLocationEx(
			[MarshalAs(UnmanagedType.BStr)] string Location,
			[Optional, MarshalAs(UnmanagedType.Struct)] object SubLocation,
			[Optional, MarshalAs(UnmanagedType.Struct)] object connectBuf);
	}

	// Summary description of CRDatabaseTables.
	[ComImport]
	[Guid("665899D1-8F68-11D0-AA69-00A0C9274B91")]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[TypeLibType(TypeLibTypeFlags.FHidden |
		TypeLibTypeFlags.FDispatchable)]
	public interface ICRDatabaseTables
	{
		/// <summary>
		/// Only Location is required. The other eight VARIANT arguments are optional, so a call
		/// such as Add("path") sends eight missing markers. The new table is returned as a dispatch
		/// object.
		/// </summary>
		[DispId(5)]
		[return:MarshalAs(UnmanagedType.IDispatch)]
		object Add(
			[MarshalAs(UnmanagedType.BStr)] string Location,
			[Optional, MarshalAs(UnmanagedType.Struct)] object TableType,
			[Optional, MarshalAs(UnmanagedType.Struct)] object DllName,
			[Optional, MarshalAs(UnmanagedType.Struct)] object ServerName,
			[Optional, MarshalAs(UnmanagedType.Struct)] object DatabaseName,
			[Optional, MarshalAs(UnmanagedType.Struct)] object UserID,
			[Optional, MarshalAs(UnmanagedType.Struct)] object Password,
			[Optional, MarshalAs(UnmanagedType.Struct)] object SubLocation,
			[Optional, MarshalAs(UnmanagedType.Struct)] object ConnectBuffer);

		/// <summary>
		/// Removes a table by integer index.
		/// </summary>
		[DispId(6)]
		void Delete(
			int Index);
		/// <summary>
		/// Enumerator over the tables collection.
		/// </summary>
		[DispId(-4)]
		[return:MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, " +
			"CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f1" +
			"1d50a3a")]
		System.Collections.IEnumerator GetEnumerator();
	}

	// Summary description of CREmbeddedFields.
	[ComImport]
	[Guid("66589B51-8F68-11D0-AA69-00A0C9274B91")]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[TypeLibType(TypeLibTypeFlags.FHidden |
		TypeLibTypeFlags.FDispatchable)]
	public interface ICREmbeddedFields
	{
		/// <summary>
		/// Position, a plain integer, comes before Field. The other Add methods of this kind take
		/// only the field.
		/// </summary>
		[DispId(5)]
		[return:MarshalAs(UnmanagedType.IDispatch)]
		object Add(
			int Position,
			[MarshalAs(UnmanagedType.Struct)] object Field);

		/// <summary>
		/// Removes an embedded field by integer index.
		/// </summary>
		[DispId(6)]
		void Delete(
			int Index);
		/// <summary>
		/// Enumerator over the embedded fields.
		/// </summary>
		[DispId(-4)]
		[return:MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, " +
			"CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f1" +
			"1d50a3a")]
		System.Collections.IEnumerator GetEnumerator();
	}

	// Summary description of CRExportOptions.
	[ComImport]
	[Guid("66589A51-8F68-11D0-AA69-00A0C9274B91")]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[TypeLibType(TypeLibTypeFlags.FHidden |
		TypeLibTypeFlags.FDispatchable)]
	public interface ICRExportOptions
	{
		/// <summary>
		/// Neither method takes arguments or returns a value, so their effects are seen only
		/// through the server object's state afterwards.
		/// </summary>
		[DispId(29)]
		void Reset();

		/// <summary>
		/// Returns nothing; the outcome shows up only in later reads from the server object or as
		/// an exception.
		/// </summary>
		[DispId(30)]
		void PromptForExportOptions();
	}

	// Summary description of CRFieldDefinitions.
	[ComImport]
	[Guid("66589BA1-8F68-11D0-AA69-00A0C9274B91")]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[TypeLibType(TypeLibTypeFlags.FHidden |
		TypeLibTypeFlags.FDispatchable)]
	public interface ICRFieldDefinitions
	{
		/// <summary>
		/// The field goes in as a VARIANT and the new definition comes back as a dispatch object.
		/// </summary>
		[DispId(5)]
		[return:MarshalAs(UnmanagedType.IDispatch)]
		object Add(
			[MarshalAs(UnmanagedType.Struct)] object Field);

		/// <summary>
		/// Removes a definition by integer index.
		/// </summary>
		[DispId(6)]
		void Delete(
			int Index);
		/// <summary>
		/// Enumerator over the field definitions.
		/// </summary>
		[DispId(-4)]
		[return:MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, " +
			"CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f1" +
			"1d50a3a")]
		System.Collections.IEnumerator GetEnumerator();
	}

	// Summary description of CRFormulaFieldDefinition.
	[ComImport]
	[Guid("66589981-8F68-11D0-AA69-00A0C9274B91")]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[TypeLibType(TypeLibTypeFlags.FHidden |
		TypeLibTypeFlags.FDispatchable)]
	public interface ICRFormulaFieldDefinition
	{
		/// <summary>
		/// Returns only a bool; this method passes back no further detail.
		/// </summary>
		[DispId(10)]
		bool Check();
	}

	// Summary description of CRFormulaFieldDefinitions.
	[ComImport]
	[Guid("66589A01-8F68-11D0-AA69-00A0C9274B91")]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[TypeLibType(TypeLibTypeFlags.FHidden |
		TypeLibTypeFlags.FDispatchable)]
	public interface ICRFormulaFieldDefinitions
	{
		/// <summary>
		/// The name and the text are both required BSTRs. The created definition is returned as a
		/// dispatch object.
		/// </summary>
		[DispId(5)]
		[return:MarshalAs(UnmanagedType.IDispatch)]
		object Add(
			[MarshalAs(UnmanagedType.BStr)] string FormulaFieldName,
			[MarshalAs(UnmanagedType.BStr)] string Text);

		/// <summary>
		/// Unlike the other Delete methods, Index here is a VARIANT and not an int, so the caller
		/// can pass any index type the server accepts. A boxed int goes as an integer VARIANT.
		/// </summary>
		[DispId(6)]
		void Delete(
			[MarshalAs(UnmanagedType.Struct)] object Index);
		/// <summary>
		/// Enumerator over the formula field definitions.
		/// </summary>
		[DispId(-4)]
		[return:MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, " +
			"CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f1" +
			"1d50a3a")]
		System.Collections.IEnumerator GetEnumerator();
	}

	// Summary description of CRPage.
	[ComImport]
	[Guid("66589CC1-8F68-11D0-AA69-00A0C9274B91")]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[TypeLibType(TypeLibTypeFlags.FHidden |
		TypeLibTypeFlags.FDispatchable)]
	public interface ICRPage
	{
		/// <summary>
		/// The result is an untyped VARIANT whose contents the caller has to inspect. ResultType is
		/// passed by value as the enum's integer.
		/// </summary>
		[DispId(6)]
		[return:MarshalAs(UnmanagedType.Struct)]
		object RenderEPF(
			CRRenderResultType ResultType);

		/// <summary>
		/// All five arguments are required and BaseURL is a BSTR. As with RenderEPF, the result is
		/// an untyped VARIANT.
		/// </summary>
		[DispId(7)]
		[return:MarshalAs(UnmanagedType.Struct)]
		object RenderHTML(
			bool IncludeDrillDownLinks,
			CRHTMLPageStyle PageStyle,
			CRHTMLToolbarStyle ToolbarStyle,
			[MarshalAs(UnmanagedType.BStr)] string BaseURL,
			CRRenderResultType ResultType);
	}

	// Summary description of CRPageEngine.
	[ComImport]
	[Guid("66589C91-8F68-11D0-AA69-00A0C9274B91")]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[TypeLibType(TypeLibTypeFlags.FHidden |
		TypeLibTypeFlags.FDispatchable)]
	public interface ICRPageEngine
	{
		/// <summary>
		/// GroupPath is required and DrillDownLevel is optional; both are VARIANTs. The generator
		/// comes back as a dispatch object.
		/// </summary>
		[DispId(5)]
		[return:MarshalAs(UnmanagedType.IDispatch)]
		object CreatePageGenerator(
			[MarshalAs(UnmanagedType.Struct)] object GroupPath,
			[Optional, MarshalAs(UnmanagedType.Struct)] object DrillDownLevel);

		/// <summary>
		/// StartingChildNumber is an int and PastRootLevels a short, so an int value needs an
		/// explicit cast. MaxNodeCount is a VARIANT.
		/// </summary>
		[DispId(6)]
		[return:MarshalAs(UnmanagedType.Struct)]
		object RenderTotallerETF(
			[MarshalAs(UnmanagedType.Struct)] object RootGroupPath,
			int StartingChildNumber,
			short PastRootLevels,
			[MarshalAs(UnmanagedType.Struct)] object MaxNodeCount,
			CRRenderResultType ResultType);

		/// <summary>
		/// Takes the same first four arguments as RenderTotallerETF, followed by OpenGroupPath, the
		/// drill-down flag and BaseURL before ResultType. None of its eight arguments are optional.
		/// </summary>
		[DispId(7)]
		[return:MarshalAs(UnmanagedType.Struct)]
		object RenderTotallerHTML(
			[MarshalAs(UnmanagedType.Struct)] object RootGroupPath,
			int StartingChildNumber,
			short PastRootLevels,
			[MarshalAs(UnmanagedType.Struct)] object MaxNodeCount,
			[MarshalAs(UnmanagedType.Struct)] object OpenGroupPath,
			bool IncludeDrillDownLinks,
			[MarshalAs(UnmanagedType.BStr)] string BaseURL,
			CRRenderResultType ResultType);
	}
}
