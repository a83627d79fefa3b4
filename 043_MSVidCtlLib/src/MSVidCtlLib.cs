/*
 * Declares COM interfaces for media components: IComponent pairs a status, language ID and
 * description with an IComponentType, which holds a category and the media major, sub and format
 * types. IComponents and IComponentTypes are indexed, enumerable collections of these, and
 * IEnumComponentTypes walks component types one call at a time. The first four are dual, so
 * late-bound callers reach members by DispId and early-bound callers by vtable slot in declaration
 * order; both must stay as declared. IEnumComponentTypes is IUnknown-only and reached only through
 * its vtable.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.ComTypes;
using System.Security;
using System.Diagnostics.CodeAnalysis;
using IComDataObject = System.Runtime.InteropServices.ComTypes.IDataObject;

namespace MSVidCtlLib {

	using System;
	using System.Runtime.InteropServices;
	
	
	#region Component Interface

	// GUID = {1A5576FC-0E19-11D3-9D8E-00C04F72D980}
	[ComImport, ComVisible(true), GuidAttribute("1A5576FC-0E19-11D3-9D8E-00C04F72D980"),
	 InterfaceType(ComInterfaceType.InterfaceIsDual),
	 TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDual)]
	public interface IComponent
	{
		// DispId = { 1 }
		[DispId(1)]
		IComponentType type { [DispId(1)] [return: MarshalAs(UnmanagedType.Interface)] get; [DispId(1)] [TypeLibFunc(TypeLibFuncFlags.FRestricted | TypeLibFuncFlags.FHidden)] [param: In, MarshalAs(UnmanagedType.Interface)] set; }
		// DispId = { 3 }
		[DispId(3)]
		int DescLangID { [DispId(3)] get; [DispId(3)] [param: In] set; }
		// DispId = { 2 }
		[DispId(2)]
		ComponentStatus Status { [DispId(2)] get; [DispId(2)] [param: In] set; }
		// DispId = { 4 }
		[DispId(4)]
		string Description { [DispId(4)] [return: MarshalAs(UnmanagedType.BStr)] get; [DispId(4)] [TypeLibFunc(TypeLibFuncFlags.FRestricted | TypeLibFuncFlags.FHidden)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }
		/// <summary>
		/// The type and Description setters above are flagged restricted and hidden, so browsers
		/// show those properties as read-only while this declaration can still call them.
		/// </summary>
		[DispId(5)][return: MarshalAs(UnmanagedType.Interface)]
		IComponent Clone ();
	}

	#endregion
	#region IComponentType Interface

	// GUID = {6A340DC0-0311-11D3-9D8E-00C04F72D980}
	[ComImport, ComVisible(true), GuidAttribute("6A340DC0-0311-11D3-9D8E-00C04F72D980"),
	 InterfaceType(ComInterfaceType.InterfaceIsDual),
	 TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FHidden)]
	public interface IComponentType
	{
		// DispId = { 1 }
		[DispId(1)]
		ComponentCategory Category { [DispId(1)] get; [DispId(1)] [param: In] set; }
		// DispId = { 2 }
		[DispId(2)]
		string MediaMajorType { [DispId(2)] [return: MarshalAs(UnmanagedType.BStr)] get; [DispId(2)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }
		// DispId = { 3 }
		[DispId(3)] [TypeLibFunc(TypeLibFuncFlags.FRestricted | TypeLibFuncFlags.FHidden)]
		Guid get__MediaMajorType ();
		/// <summary>
		/// Each media type has two forms: a string property for late-bound callers and a hidden
		/// Guid getter and setter sharing one DispId, which exchange the raw Guid without text
		/// conversion.
		/// </summary>
		[DispId(3)] [TypeLibFunc(TypeLibFuncFlags.FRestricted | TypeLibFuncFlags.FHidden)]
		void set__MediaMajorType ([In] ref Guid MediaMajorTypeGuid);
		// DispId = { 4 }
		[DispId(4)]
		string MediaSubType { [DispId(4)] [return: MarshalAs(UnmanagedType.BStr)] get; [DispId(4)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }
		// DispId = { 5 }
		[DispId(5)] [TypeLibFunc(TypeLibFuncFlags.FRestricted | TypeLibFuncFlags.FHidden)]
		Guid get__MediaSubType ();
		/// <summary>
		/// The setter takes the Guid by reference marked [In], so the callee reads it but no change
		/// is copied back.
		/// </summary>
		[DispId(5)] [TypeLibFunc(TypeLibFuncFlags.FRestricted | TypeLibFuncFlags.FHidden)]
		void set__MediaSubType ([In] ref Guid MediaSubTypeGuid);
		// DispId = { 6 }
		[DispId(6)]
		string MediaFormatType { [DispId(6)] [return: MarshalAs(UnmanagedType.BStr)] get; [DispId(6)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }
		// DispId = { 7 }
		[DispId(7)] [TypeLibFunc(TypeLibFuncFlags.FRestricted | TypeLibFuncFlags.FHidden)]
		Guid get__MediaFormatType ();
		[DispId(7)] [TypeLibFunc(TypeLibFuncFlags.FRestricted | TypeLibFuncFlags.FHidden)]
		void set__MediaFormatType ([In] ref Guid MediaFormatTypeGuid);
		// DispId = { 8 }
		[DispId(8)] [TypeLibFunc(TypeLibFuncFlags.FRestricted | TypeLibFuncFlags.FHidden)]
		_AMMediaType get_MediaType ();
		/// <summary>
		/// The whole media type is exchanged as an _AMMediaType struct, returned by value from the
		/// getter and passed by reference to the setter, both under DispId 8.
		/// </summary>
		[DispId(8)] [TypeLibFunc(TypeLibFuncFlags.FRestricted | TypeLibFuncFlags.FHidden)]
		void set_MediaType ([In] ref _AMMediaType MediaType);
		[DispId(9)][return: MarshalAs(UnmanagedType.Interface)]
		IComponentType Clone ();
	}
	#endregion
	#region IComponents Interface

	// GUID = {FCD01846-0E19-11D3-9D8E-00C04F72D980}
	[ComImport, ComVisible(true), GuidAttribute("FCD01846-0E19-11D3-9D8E-00C04F72D980"),
	 InterfaceType(ComInterfaceType.InterfaceIsDual),
	 TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDual)]
	[SuppressMessage("Microsoft.Design", "CA1010:CollectionsShouldImplementGenericInterface")]
	public interface IComponents  : System.Collections.IEnumerable
	{
		[DispId(1610743808)]
		int Count { [DispId(1610743808)] get; }
		/// <summary>
		/// DispId -4 is the standard new-enum member; the custom marshaler wraps the returned COM
		/// enumerator as an IEnumerator so foreach works, and new hides the plain
		/// IEnumerable.GetEnumerator.
		/// </summary>
		[TypeLibFunc(TypeLibFuncFlags.FRestricted | TypeLibFuncFlags.FHidden), DispId(-4)][return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		new	System.Collections.IEnumerator GetEnumerator ();
		/// <summary>
		/// Hidden typed alternative to GetEnumerator that returns the IEnumComponents interface
		/// itself.
		/// </summary>
		[DispId(1610743810), TypeLibFunc(TypeLibFuncFlags.FRestricted | TypeLibFuncFlags.FHidden)][return: MarshalAs(UnmanagedType.Interface)]
		IEnumComponents EnumComponents ();
		// DispId = {0 }
		[DispId(0)]
		IComponent this[[MarshalAs(UnmanagedType.Struct), In] object Index] { [DispId(0)] [return: MarshalAs(UnmanagedType.Interface)] get; }
		/// <summary>
		/// Add returns a VARIANT surfaced as object, whose content the COM object chooses; the
		/// DispId(0) indexer above and Remove take Index as a VARIANT, so a boxed number or a
		/// string can be passed.
		/// </summary>
		[DispId(-553)][return: MarshalAs(UnmanagedType.Struct)]
		object Add ([In, MarshalAs(UnmanagedType.Interface)] IComponent Component);
		[DispId(-555)]
		void Remove ([MarshalAs(UnmanagedType.Struct), In] object Index);
		/// <summary>
		/// Returns the cloned collection as another IComponents reference.
		/// </summary>
		[DispId(1610743814)][return: MarshalAs(UnmanagedType.Interface)]
		IComponents Clone ();
	}
	#endregion
	#region IComponentTypes Interface

	// GUID = {0DC13D4A-0313-11D3-9D8E-00C04F72D980}
	[ComImport, ComVisible(true), GuidAttribute("0DC13D4A-0313-11D3-9D8E-00C04F72D980"),
	 InterfaceType(ComInterfaceType.InterfaceIsDual),
	 TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FHidden)]
	[SuppressMessage("Microsoft.Design", "CA1010:CollectionsShouldImplementGenericInterface")]
	public interface IComponentTypes  : System.Collections.IEnumerable
	{
		[DispId(1610743808)]
		int Count { [DispId(1610743808)] get; }
		/// <summary>
		/// Same marshaled enumerator as IComponents.GetEnumerator, yielding component types.
		/// </summary>
		[TypeLibFunc(TypeLibFuncFlags.FRestricted | TypeLibFuncFlags.FHidden), DispId(-4)][return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		new	System.Collections.IEnumerator GetEnumerator ();
		[DispId(1610743810), TypeLibFunc(TypeLibFuncFlags.FRestricted | TypeLibFuncFlags.FHidden)][return: MarshalAs(UnmanagedType.Interface)]
		IEnumComponentTypes EnumComponentTypes ();
		// DispId = {0 }
		[DispId(0)]
		IComponentType this[[MarshalAs(UnmanagedType.Struct), In] object Index] { [DispId(0)] [return: MarshalAs(UnmanagedType.Interface)] get; [DispId(0)] [param: In, MarshalAs(UnmanagedType.Interface)] set; }
		/// <summary>
		/// Unlike IComponents, the DispId(0) indexer here also has a setter, so an entry can be
		/// replaced in place as well as added.
		/// </summary>
		[DispId(-553)][return: MarshalAs(UnmanagedType.Struct)]
		object Add ([In, MarshalAs(UnmanagedType.Interface)] IComponentType ComponentType);
		[DispId(-555)]
		void Remove ([MarshalAs(UnmanagedType.Struct), In] object Index);
		[DispId(1610743815)][return: MarshalAs(UnmanagedType.Interface)]
		IComponentTypes Clone ();
	}
	#endregion
	#region IEnumComponentTypes Interface

	// GUID = {8A674B4A-1F63-11D3-B64C-00C04F79498E}
	[ComImport, ComVisible(true), GuidAttribute("8A674B4A-1F63-11D3-B64C-00C04F79498E"),
	 InterfaceType(ComInterfaceType.InterfaceIsIUnknown), TypeLibType(TypeLibTypeFlags.FRestricted | TypeLibTypeFlags.FHidden)]
	public interface IEnumComponentTypes
	{
		/// <summary>
		/// Fetches up to celt items; rgelt holds a single interface reference, and pceltFetched
		/// reports how many were returned, fewer than celt at the end of the sequence.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		void Next ([In] UInt32 celt, [MarshalAs(UnmanagedType.Interface)] out IComponentType rgelt,
			out UInt32 pceltFetched);
		/// <summary>
		/// Advances past celt items without returning them.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		void Skip ([In] UInt32 celt);
		/// <summary>
		/// Moves back to the start so the next Next call begins with the first item.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		void Reset ();
		/// <summary>
		/// Returns a second enumerator through ppenum, leaving this one's position unchanged.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		void Clone ([MarshalAs(UnmanagedType.Interface)] out IEnumComponentTypes ppenum);
	}
	#endregion
}
