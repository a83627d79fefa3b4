/*
 * Declares the managed view of a COM charting control, its counter and log-file collections and
 * items, a callback interface, and one creatable log-file item class, so C# can call them through
 * runtime-callable wrappers. Every member is an extern or InternalCall stub that the runtime
 * routes to the native object, so no managed logic runs here. A caller reaches the collections
 * through the control's Counters or LogFiles getters or its hidden counter methods, and gets items
 * back as interface pointers. For the interfaces marked InterfaceIsIUnknown, declaration order
 * fixes the vtable slot each call uses, so members there must not be reordered, inserted or
 * removed.
 */
namespace SystemMonitor {
	using System;
	using System.Collections;
	using System.Reflection;
	using System.Runtime.CompilerServices;
	using System.Runtime.InteropServices;

	/// <summary>
	/// Callback interface with IUnknown-only layout: a managed class implementing it is reached by
	/// native code purely through vtable slots, so these five methods must keep this order and
	/// these signatures.
	/// </summary>
	[ComImport()]
	[GuidAttribute("EE660EA0-4ABD-11CF-943A-008029004347")]
	[InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
	public interface ISystemMonitorEvents {
		/// <summary>
		/// PreserveSig with a void return means the runtime adds no HRESULT, so no failure code or
		/// exception reaches either side. The int argument is passed through unchanged, and its
		/// meaning is defined by the native caller.
		/// </summary>
		[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[PreserveSig]
		void OnCounterSelected([In] int index);

		[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[PreserveSig]
		void OnCounterAdded([In] int index);

		[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[PreserveSig]
		void OnCounterDeleted([In] int index);

		[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[PreserveSig]
		void OnSampleCollected();

		[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[PreserveSig]
		void OnDblClick([In] int index);
	}

	/// <summary>
	/// Has no InterfaceType attribute, so a ComImport interface defaults to dual: it can be called
	/// through its vtable or late-bound through IDispatch using the DispIds below.
	/// </summary>
	[ComImport]
	[GuidAttribute("6A2A97E6-6851-41EA-87AD-2A8225335865")]
	[TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FHidden)]
	public interface ILogFiles : IEnumerable {
		/// <summary>
		/// DispId -4 is the standard COM new-enum ID. The custom marshaler wraps the returned
		/// IEnumVARIANT as an IEnumerator, which is what lets foreach walk the collection.
		/// Declaring it with new gives this interface its own slot carrying that ID and marshaler,
		/// instead of the inherited IEnumerable member.
		/// </summary>
		[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[DispId(-4)]
		[TypeLibFunc(TypeLibFuncFlags.FRestricted)]
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		new IEnumerator GetEnumerator();

		/// <summary>
		/// The path goes to the native side as a BSTR, and the new item comes back as an interface
		/// pointer wrapped in a runtime-callable wrapper. If the native call returns a failing
		/// HRESULT, the runtime raises it as an exception.
		/// </summary>
		[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[DispId(1610743811)]
		[return: MarshalAs(UnmanagedType.Interface)]
		LogFileItem Add([In, MarshalAs(UnmanagedType.BStr)] string pathname);

		/// <summary>
		/// The index is marshaled as a VARIANT, so any value convertible to one can be passed.
		/// Which kinds of value the native collection accepts, and what it does on a miss, is
		/// decided natively.
		/// </summary>
		[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[DispId(1610743812)]
		void Remove([In, MarshalAs(UnmanagedType.Struct)] object index);
	}

	/// <summary>
	/// IUnknown-only interface whose single slot is the Path getter. DispId 0 and DefaultMember
	/// mark Path as the default value for late-bound callers; a C# caller must still name Path.
	/// </summary>
	[ComImport]
	[GuidAttribute("D6B518DD-05C7-418A-89E6-4F9CE8C6841E")]
	[TypeLibType(TypeLibTypeFlags.FHidden)]
	[InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
	[DefaultMember("Path")]
	public interface ILogFileItem {
		[DispId(0)]
		string Path {
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
		}
	}

	/// <summary>
	/// Dual collection interface laid out like ILogFiles, so the same rules apply: enumeration goes
	/// through the DispId -4 member, and Add and Remove are matched by their DispIds when
	/// late-bound.
	/// </summary>
	[ComImport]
	[GuidAttribute("79167962-28FC-11CF-942F-008029004347")]
	[TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FHidden)]
	public interface ICounters : IEnumerable {
		[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[DispId(-4)]
		[TypeLibFunc(TypeLibFuncFlags.FRestricted)]
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		new IEnumerator GetEnumerator();

		/// <summary>
		/// Marshals the counter path as a BSTR and returns the created CounterItem as an interface
		/// pointer. A failing HRESULT surfaces as an exception rather than a null result.
		/// </summary>
		[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[DispId(1610743811)]
		[return: MarshalAs(UnmanagedType.Interface)]
		CounterItem Add([In, MarshalAs(UnmanagedType.BStr)] string pathname);

		[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[DispId(1610743812)]
		void Remove([In, MarshalAs(UnmanagedType.Struct)] object index);
	}

	/// <summary>
	/// The control's main interface uses IUnknown layout, so each call is bound by its position in
	/// this list, not by its DispId. The DispIds only describe the members for type-library
	/// metadata and late binding.
	/// </summary>
	[ComImport]
	[GuidAttribute("194EB241-C32C-11CF-9398-00AA00A3DDEA")]
	[TypeLibType(TypeLibTypeFlags.FHidden)]
	[InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
	[DefaultMember("Counters")]
	public interface ISystemMonitor {
		/// <summary>
		/// The negative IDs -520, -501, -504, -513 and -512 are the standard OLE stock-property IDs
		/// for appearance, back color, border style, fore color and font.
		/// </summary>
		[DispId(-520)]
		int Appearance {
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: In] set;
		}

		/// <summary>
		/// OLE_COLOR values travel as a plain 32-bit unsigned integer. ComAliasName only records
		/// the type-library alias; the runtime applies no conversion.
		/// </summary>
		[DispId(-501)]
		[ComAliasName("stdole.OLE_COLOR")]
		uint BackColor {
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: ComAliasName("stdole.OLE_COLOR")] get;
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: ComAliasName("stdole.OLE_COLOR")] [param: In] set;
		}

		[DispId(-504)]
		int BorderStyle {
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: In] set;
		}

		[DispId(-513)]
		[ComAliasName("stdole.OLE_COLOR")]
		uint ForeColor {
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: ComAliasName("stdole.OLE_COLOR")] get;
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: ComAliasName("stdole.OLE_COLOR")] [param: In] set;
		}

		/// <summary>
		/// The font is exchanged as a COM interface pointer to a stdole StdFont, so setting it
		/// passes an object reference, not a copy of font values.
		/// </summary>
		[DispId(-512)]
		stdole.StdFont Font {
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)] get;
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: In] [param: MarshalAs(UnmanagedType.Interface)] set;
		}

		/// <summary>
		/// Read-only, and with DefaultMember this is the control's default member, giving access to
		/// the counter collection through the ICounters-style enumeration and Add/Remove.
		/// </summary>
		[DispId(0)]
		Counters Counters {
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)] get;
		}

		[DispId(1)]
		bool ShowVerticalGrid {
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: In] set;
		}

		[DispId(2)]
		bool ShowHorizontalGrid {
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: In] set;
		}

		[DispId(3)]
		bool ShowLegend {
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: In] set;
		}

		[DispId(4)]
		bool ShowScaleLabels {
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: In] set;
		}

		[DispId(5)]
		bool ShowValueBar {
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: In] set;
		}

		[DispId(6)]
		int MaximumScale {
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: In] set;
		}

		[DispId(7)]
		int MinimumScale {
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: In] set;
		}

		[DispId(8)]
		float UpdateInterval {
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: In] set;
		}

		[DispId(9)]
		DisplayTypeConstants DisplayType {
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: In] set;
		}

		[DispId(16)]
		bool ManualUpdate {
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: In] set;
		}

		[DispId(17)]
		string GraphTitle {
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get;
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: In] [param: MarshalAs(UnmanagedType.BStr)] set;
		}

		[DispId(18)]
		string YAxisLabel {
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get;
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: In] [param: MarshalAs(UnmanagedType.BStr)] set;
		}

		/// <summary>
		/// Parameterless methods with no PreserveSig: the runtime expects an HRESULT from each and
		/// throws on failure. With no DispId attribute, only their slot position binds them.
		/// </summary>
		[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void CollectSample();

		[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void UpdateGraph();

		[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void BrowseCounters();

		[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void DisplayProperties();

		/// <summary>
		/// Hidden index-based lookup. The native method returns an HRESULT and writes the item into
		/// the out pointer, so on failure the runtime throws and the out value should not be relied
		/// on.
		/// </summary>
		[TypeLibFunc(TypeLibFuncFlags.FHidden)]
		[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void Counter([In] int iIndex, [Out] [MarshalAs(UnmanagedType.Interface)] out ICounterItem ppICounter);

		/// <summary>
		/// Hidden counterpart to Counters.Add: the BSTR path goes in, and the created item comes
		/// back through the out parameter instead of as a return value.
		/// </summary>
		[TypeLibFunc(TypeLibFuncFlags.FHidden)]
		[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void AddCounter([In, MarshalAs(UnmanagedType.BStr)] string bsPath, [Out] [MarshalAs(UnmanagedType.Interface)] out ICounterItem ppICounter);

		/// <summary>
		/// Takes the item interface itself rather than an index, so the caller passes a reference
		/// obtained from Counter, AddCounter or the collection.
		/// </summary>
		[TypeLibFunc(TypeLibFuncFlags.FHidden)]
		[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void DeleteCounter([In, MarshalAs(UnmanagedType.Interface)] ICounterItem pCtr);

		[DispId(33)]
		[ComAliasName("stdole.OLE_COLOR")]
		uint BackColorCtl {
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: ComAliasName("stdole.OLE_COLOR")] get;
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: ComAliasName("stdole.OLE_COLOR")] [param: In] set;
		}

		[DispId(34)]
		string LogFileName {
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get;
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: In] [param: MarshalAs(UnmanagedType.BStr)] set;
		}

		/// <summary>
		/// System.DateTime is marshaled as an OLE Automation DATE (a double), so precision beyond
		/// what that format holds is lost when the value crosses over.
		/// </summary>
		[DispId(35)]
		System.DateTime LogViewStart {
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: In] set;
		}

		[DispId(36)]
		System.DateTime LogViewStop {
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: In] set;
		}

		[DispId(37)]
		[ComAliasName("stdole.OLE_COLOR")]
		uint GridColor {
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: ComAliasName("stdole.OLE_COLOR")] get;
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: ComAliasName("stdole.OLE_COLOR")] [param: In] set;
		}

		[DispId(38)]
		[ComAliasName("stdole.OLE_COLOR")]
		uint TimeBarColor {
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: ComAliasName("stdole.OLE_COLOR")] get;
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: ComAliasName("stdole.OLE_COLOR")] [param: In] set;
		}

		[DispId(39)]
		bool Highlight {
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: In] set;
		}

		[DispId(40)]
		bool ShowToolbar {
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: In] set;
		}

		/// <summary>
		/// Paste, Copy and Reset take no arguments, and any data they move is handled entirely
		/// inside the native control.
		/// </summary>
		[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void Paste();

		[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void Copy();

		[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void Reset();

		[DispId(50)]
		bool ReadOnly {
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: In] set;
		}

		[DispId(51)]
		ReportValueTypeConstants ReportValueType {
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: In] set;
		}

		[DispId(52)]
		bool MonitorDuplicateInstances {
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: In] set;
		}

		[DispId(53)]
		int DisplayFilter {
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: In] set;
		}

		/// <summary>
		/// Read-only getter returning the log-file collection as an interface, which the caller
		/// then drives through Add, Remove and enumeration.
		/// </summary>
		[DispId(54)]
		LogFiles LogFiles {
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)] get;
		}

		[DispId(55)]
		DataSourceTypeConstants DataSourceType {
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: In] set;
		}

		[DispId(56)]
		string SqlDsnName {
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get;
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: In] [param: MarshalAs(UnmanagedType.BStr)] set;
		}

		[DispId(57)]
		string SqlLogSetName {
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get;
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: In] [param: MarshalAs(UnmanagedType.BStr)] set;
		}
	}

	/// <summary>
	/// IUnknown-layout counter item interface with Value as its default member. As with the control
	/// interface, slot order, not DispId, binds the calls.
	/// </summary>
	[ComImport]
	[GuidAttribute("771A9520-EE28-11CE-941E-008029004347")]
	[TypeLibType(TypeLibTypeFlags.FHidden)]
	[InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
	[DefaultMember("Value")]
	public interface ICounterItem {
		/// <summary>
		/// Read-only getter for the current value only. GetValue below returns the value together
		/// with a status code in a single call.
		/// </summary>
		[DispId(0)]
		double Value {
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
		}

		[DispId(1)]
		[ComAliasName("stdole.OLE_COLOR")]
		uint Color {
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: ComAliasName("stdole.OLE_COLOR")] get;
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: ComAliasName("stdole.OLE_COLOR")] [param: In] set;
		}

		[DispId(2)]
		int Width {
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: In] set;
		}

		[DispId(3)]
		int LineStyle {
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: In] set;
		}

		[DispId(4)]
		int ScaleFactor {
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: In] set;
		}

		[DispId(5)]
		string Path {
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get;
		}

		/// <summary>
		/// Both results come back through out parameters of one native call, so the value and its
		/// status are read together. How to interpret the status integer is defined natively.
		/// </summary>
		[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void GetValue([Out] out double Value, [Out] out int Status);

		/// <summary>
		/// Returns max, min, average and a status through out parameters in one call, so all four
		/// reflect the same native state at that moment.
		/// </summary>
		[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void GetStatistics([Out] out double Max, [Out] out double Min, [Out] out double Avg, [Out] out int Status);
	}

	/// <summary>
	/// ComImport class whose Guid is used as the CLSID: new LogFileItemClass() asks COM to create
	/// the native object and wraps it. ClassInterfaceType.None means no managed class interface is
	/// generated, so callers work only through the listed interfaces.
	/// </summary>
	[Guid("16EC5BE8-DF93-4237-94E4-9EE918111D71")]
	[TypeLibType(TypeLibTypeFlags.FControl | TypeLibTypeFlags.FCanCreate)]
	[DefaultMember("Path")]
	[ComImport]
	[ClassInterface(ClassInterfaceType.None)]
	public class LogFileItemClass : ILogFileItem, DILogFileItem, LogFileItem {
		/// <summary>
		/// Explicit extern implementation: a caller must cast to ILogFileItem to read Path, and the
		/// runtime forwards the read to the native object's getter, returning the BSTR as a string.
		/// </summary>
		extern string ILogFileItem.Path {
			[MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
		}
	}
}
