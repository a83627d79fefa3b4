/*
 * Declares managed views of several COM dual interfaces, so .NET code can call incident,
 * incident-item, registration and remote-connection objects through a runtime-supplied wrapper. No
 * member has a body, and each is marked MethodImplOptions.InternalCall: the runtime makes
 * early-bound calls through the interface's vtable in declaration order, and late-bound callers
 * reach the same members through IDispatch by each DispIdAttribute value. MarshalAs attributes set
 * how each value crosses the boundary: strings as BSTR, objects as IUnknown, IDispatch, a typed
 * interface pointer or a VARIANT. The interfaces connect only through return and property types:
 * ConnectRemoteDesktop returns an ISAFRemoteConnectionData, whose Users and Sessions return
 * IPCHCollection, and ISAFIncidentItem exposes an IPCHSecurityDescriptor.
 */
namespace HelpServiceTypeLib
{
	/// <summary>
	/// Wrapper interface for COM interface: ISAFIncident
	/// </summary>
	[System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
	[System.Runtime.InteropServices.GuidAttribute("833E4183-AFF7-4AC3-AAC2-9F24C1457BCE")]
	[System.Runtime.InteropServices.ComImportAttribute()]
	public interface ISAFIncident {
		/// <summary>
		/// Misc declares only a getter, so code that assigns to it will not compile. The value
		/// arrives as an IDispatch pointer wrapped in an object, so callers either bind late to it
		/// or cast it to a ComImport interface that the underlying object implements.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(134349568)]
		object Misc
		{
			// The accessor repeats the property's DispId because the id is attached to the
			// accessor method the runtime actually calls, and the MarshalAs on the return value
			// governs the value handed back, not the property declaration.
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[System.Runtime.InteropServices.DispIdAttribute(134349568)]
			[return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
			get;
		}

		/// <summary>
		/// SelfHelpTrace is write-only: only a setter exists, taking an IUnknown, so managed code
		/// can pass a COM object in but cannot read it back through this interface. Because the
		/// type is plain object, the compiler accepts any argument, and a mismatch shows up only at
		/// the call.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(134349569)]
		object SelfHelpTrace
		{
			// InAttribute marks the value as flowing only into the COM object, and IUnknown
			// marshaling passes the object's interface pointer rather than a copy of its data.
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[System.Runtime.InteropServices.DispIdAttribute(134349569)]
			[param: System.Runtime.InteropServices.InAttribute()]
			[param: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IUnknown)]
			set;
		}

		/// <summary>
		/// MachineHistory has the same write-only IUnknown shape as SelfHelpTrace. Its DispId comes
		/// right after SelfHelpTrace's, and the interface's ids run in steps of one through
		/// StartPage.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(134349570)]
		object MachineHistory
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[System.Runtime.InteropServices.DispIdAttribute(134349570)]
			[param: System.Runtime.InteropServices.InAttribute()]
			[param: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IUnknown)]
			set;
		}

		/// <summary>
		/// MachineSnapshot is the third write-only IUnknown property. Adding a getter here would
		/// add a vtable slot and shift every later member, so any change must match the COM
		/// interface's own layout.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(134349571)]
		object MachineSnapshot
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[System.Runtime.InteropServices.DispIdAttribute(134349571)]
			[param: System.Runtime.InteropServices.InAttribute()]
			[param: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IUnknown)]
			set;
		}

		/// <summary>
		/// ProblemDescription is read/write and marshaled as a BSTR in both directions. A null
		/// managed string crosses as a null BSTR, and a BSTR returned by the getter becomes a new
		/// managed string.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(134349572)]
		string ProblemDescription
		{
			// The getter and setter each carry their own DispId and MarshalAs, because each
			// accessor is a separate COM method with its own slot, in getter-then-setter order.
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[System.Runtime.InteropServices.DispIdAttribute(134349572)]
			[return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
			get;
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[System.Runtime.InteropServices.DispIdAttribute(134349572)]
			[param: System.Runtime.InteropServices.InAttribute()]
			[param: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
			set;
		}

		/// <summary>
		/// ProductName follows the same BSTR get/set pattern. ISAFReg declares a read-only
		/// ProductName with a different DispId, so late-bound calls resolve the name against the
		/// interface of the object actually held.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(134349573)]
		string ProductName
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[System.Runtime.InteropServices.DispIdAttribute(134349573)]
			[return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
			get;
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[System.Runtime.InteropServices.DispIdAttribute(134349573)]
			[param: System.Runtime.InteropServices.InAttribute()]
			[param: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
			set;
		}

		/// <summary>
		/// ISAFIncident.ProductID and ISAFReg.ProductID have the same name but separate ids and
		/// separate interfaces. A cast to the wrong interface fails at the cast or the call, not at
		/// compile time.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(134349574)]
		string ProductID
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[System.Runtime.InteropServices.DispIdAttribute(134349574)]
			[return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
			get;
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[System.Runtime.InteropServices.DispIdAttribute(134349574)]
			[param: System.Runtime.InteropServices.InAttribute()]
			[param: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
			set;
		}

		/// <summary>
		/// UserName is a read/write BSTR string, marshaled like the other string properties on this
		/// interface.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(134349575)]
		string UserName
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[System.Runtime.InteropServices.DispIdAttribute(134349575)]
			[return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
			get;
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[System.Runtime.InteropServices.DispIdAttribute(134349575)]
			[param: System.Runtime.InteropServices.InAttribute()]
			[param: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
			set;
		}

		/// <summary>
		/// UploadType has no MarshalAs, so the enum crosses as its underlying integral value. A
		/// number the enum does not name still comes back from the getter as a value of the enum
		/// type.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(134349576)]
		HelpServiceTypeLib.tagEUploadType UploadType
		{
			// The enum getter needs no return MarshalAs, since default enum marshaling already
			// passes the raw integer.
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[System.Runtime.InteropServices.DispIdAttribute(134349576)]
			get;
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[System.Runtime.InteropServices.DispIdAttribute(134349576)]
			[param: System.Runtime.InteropServices.InAttribute()]
			set;
		}

		/// <summary>
		/// IncidentXSL is a read/write BSTR string like the other string properties here.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(134349577)]
		string IncidentXSL
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[System.Runtime.InteropServices.DispIdAttribute(134349577)]
			[return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
			get;
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[System.Runtime.InteropServices.DispIdAttribute(134349577)]
			[param: System.Runtime.InteropServices.InAttribute()]
			[param: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
			set;
		}

		/// <summary>
		/// RCRequested is a bool with no MarshalAs. COM interface members marshal bool by default
		/// as VARIANT_BOOL, so managed true goes out as -1 and false as 0, and any nonzero value
		/// read back becomes true.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(134349578)]
		bool RCRequested
		{
			// The getter's bool return uses the same VARIANT_BOOL conversion as the setter's
			// parameter.
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[System.Runtime.InteropServices.DispIdAttribute(134349578)]
			get;
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[System.Runtime.InteropServices.DispIdAttribute(134349578)]
			[param: System.Runtime.InteropServices.InAttribute()]
			set;
		}

		/// <summary>
		/// RCTicketEncrypted uses the same VARIANT_BOOL marshaling as RCRequested. The two flags
		/// are separate properties, and this interface links them in no way.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(134349579)]
		bool RCTicketEncrypted
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[System.Runtime.InteropServices.DispIdAttribute(134349579)]
			get;
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[System.Runtime.InteropServices.DispIdAttribute(134349579)]
			[param: System.Runtime.InteropServices.InAttribute()]
			set;
		}

		/// <summary>
		/// RCTicket is a read/write BSTR string. Its value passes through unchanged, and the
		/// interface itself neither encodes nor checks it.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(134349580)]
		string RCTicket
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[System.Runtime.InteropServices.DispIdAttribute(134349580)]
			[return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
			get;
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[System.Runtime.InteropServices.DispIdAttribute(134349580)]
			[param: System.Runtime.InteropServices.InAttribute()]
			[param: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
			set;
		}

		/// <summary>
		/// StartPage is the last property, with the highest property DispId on the interface. The
		/// methods below start from a later id.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(134349581)]
		string StartPage
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[System.Runtime.InteropServices.DispIdAttribute(134349581)]
			[return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
			get;
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[System.Runtime.InteropServices.DispIdAttribute(134349581)]
			[param: System.Runtime.InteropServices.InAttribute()]
			[param: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
			set;
		}

		/// <summary>
		/// The method DispIds jump from StartPage's id to this one, leaving two ids in between
		/// unused, so late-bound lookups must use the exact listed values. The stream argument is
		/// an IUnknown object, so the compiler cannot check that a stream is passed.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(134349584)]
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void LoadFromStream([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IUnknown)] object punkStm);
		/// <summary>
		/// SaveToStream returns an IUnknown pointer wrapped as object. The caller casts it to the
		/// interface it needs, and the wrapper keeps a COM reference until it is collected or
		/// released with Marshal.ReleaseComObject.
		/// </summary>
		[return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IUnknown)]
		[System.Runtime.InteropServices.DispIdAttribute(134349585)]
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		object SaveToStream();
		/// <summary>
		/// Load takes a file name as a BSTR and returns nothing. Because these signatures do not
		/// preserve the HRESULT, a failure from the COM object is thrown as an exception instead of
		/// returned as a code.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(134349586)]
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void Load([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrFilename);
		/// <summary>
		/// Save takes a file name the same way. Any error reaches the caller only as an exception,
		/// since the method returns void.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(134349587)]
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void Save([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrFilename);
		/// <summary>
		/// GetXMLAsStream returns an IUnknown wrapped as object, like SaveToStream, and holds its
		/// COM reference the same way.
		/// </summary>
		[return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IUnknown)]
		[System.Runtime.InteropServices.DispIdAttribute(134349588)]
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		object GetXMLAsStream();
		/// <summary>
		/// GetXML takes only a file name and returns void, so the call's result has to be read from
		/// wherever the COM object puts it. Nothing comes back through this signature.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(134349589)]
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void GetXML([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrFilename);
		/// <summary>
		/// LoadFromXMLStream takes an IUnknown object, matching the parameter shape of
		/// LoadFromStream while using a separate DispId.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(134349590)]
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void LoadFromXMLStream([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IUnknown)] object punkStm);
		/// <summary>
		/// LoadFromXMLFile takes a file name as a BSTR, with the same signature shape as Load.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(134349591)]
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void LoadFromXMLFile([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrFilename);
		/// <summary>
		/// LoadFromXMLString takes the XML text itself as a BSTR rather than a path. It is the last
		/// member, so it occupies the final vtable slot of this interface.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(134349592)]
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void LoadFromXMLString([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrXMLBlob);
	}

	/// <summary>
	/// Wrapper interface for COM interface: ISAFIncidentItem
	/// </summary>
	[System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
	[System.Runtime.InteropServices.GuidAttribute("833E4182-AFF7-4AC3-AAC2-9F24C1457BCE")]
	[System.Runtime.InteropServices.ComImportAttribute()]
	public interface ISAFIncidentItem {
		/// <summary>
		/// DisplayString begins ISAFIncidentItem, whose ids start at their own base and are
		/// unrelated to ISAFIncident's.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(134349312)]
		string DisplayString
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[System.Runtime.InteropServices.DispIdAttribute(134349312)]
			[return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
			get;
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[System.Runtime.InteropServices.DispIdAttribute(134349312)]
			[param: System.Runtime.InteropServices.InAttribute()]
			[param: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
			set;
		}

		/// <summary>
		/// URL is a read/write BSTR string, marshaled the same way as DisplayString.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(134349313)]
		string URL
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[System.Runtime.InteropServices.DispIdAttribute(134349313)]
			[return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
			get;
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[System.Runtime.InteropServices.DispIdAttribute(134349313)]
			[param: System.Runtime.InteropServices.InAttribute()]
			[param: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
			set;
		}

		/// <summary>
		/// Progress is typed as a string, not a number, so any progress value crosses as BSTR text.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(134349314)]
		string Progress
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[System.Runtime.InteropServices.DispIdAttribute(134349314)]
			[return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
			get;
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[System.Runtime.InteropServices.DispIdAttribute(134349314)]
			[param: System.Runtime.InteropServices.InAttribute()]
			[param: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
			set;
		}

		/// <summary>
		/// XMLDataFile is a read/write BSTR string.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(134349315)]
		string XMLDataFile
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[System.Runtime.InteropServices.DispIdAttribute(134349315)]
			[return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
			get;
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[System.Runtime.InteropServices.DispIdAttribute(134349315)]
			[param: System.Runtime.InteropServices.InAttribute()]
			[param: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
			set;
		}

		/// <summary>
		/// XMLBlob is declared before CreationTime but has a higher DispId. Late binding goes by
		/// DispId and early binding by position, so moving this declaration would change the vtable
		/// slot of every member after it.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(134349320)]
		string XMLBlob
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[System.Runtime.InteropServices.DispIdAttribute(134349320)]
			[return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
			get;
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[System.Runtime.InteropServices.DispIdAttribute(134349320)]
			[param: System.Runtime.InteropServices.InAttribute()]
			[param: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
			set;
		}

		/// <summary>
		/// CreationTime is read-only. A DateTime in a COM interface marshals by default as an OLE
		/// DATE, a double that holds no time-zone information.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(134349316)]
		System.DateTime CreationTime
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[System.Runtime.InteropServices.DispIdAttribute(134349316)]
			get;
		}

		/// <summary>
		/// ChangedTime is read-only and uses the same OLE DATE conversion as CreationTime.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(134349317)]
		System.DateTime ChangedTime
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[System.Runtime.InteropServices.DispIdAttribute(134349317)]
			get;
		}

		/// <summary>
		/// ClosedTime is read-only. No setter exists, so the closing time cannot be written
		/// directly through this interface.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(134349318)]
		System.DateTime ClosedTime
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[System.Runtime.InteropServices.DispIdAttribute(134349318)]
			get;
		}

		/// <summary>
		/// ComAliasNameAttribute only records the type-library alias name for the enum. It does not
		/// change marshaling, which passes the enum as its underlying integer.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(134349319)]
		[System.Runtime.InteropServices.ComAliasNameAttribute("HelpServiceTypeLib.IncidentStatusEnum")]
		HelpServiceTypeLib.IncidentStatusEnum Status
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[System.Runtime.InteropServices.DispIdAttribute(134349319)]
			[return: System.Runtime.InteropServices.ComAliasNameAttribute("HelpServiceTypeLib.IncidentStatusEnum")]
			get;
		}

		/// <summary>
		/// Security is marshaled as a typed interface pointer. The getter returns an object already
		/// cast to IPCHSecurityDescriptor, and the setter accepts only references of that interface
		/// type.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(134349328)]
		HelpServiceTypeLib.IPCHSecurityDescriptor Security
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[System.Runtime.InteropServices.DispIdAttribute(134349328)]
			[return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
			get;
			// The setter's UnmanagedType.Interface passes the pointer for the
			// IPCHSecurityDescriptor interface itself, not a bare IUnknown.
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[System.Runtime.InteropServices.DispIdAttribute(134349328)]
			[param: System.Runtime.InteropServices.InAttribute()]
			[param: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
			set;
		}

		/// <summary>
		/// Owner is a read-only BSTR string. It has no setter, unlike the writable Security
		/// property just above.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(134349329)]
		string Owner
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[System.Runtime.InteropServices.DispIdAttribute(134349329)]
			[return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
			get;
		}

		/// <summary>
		/// The DispIds jump from Owner's id to this one. CloseIncidentItem takes and returns
		/// nothing, so its effect can be seen only through the getters or through an exception.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(134349344)]
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void CloseIncidentItem();
		/// <summary>
		/// DeleteIncidentItem has the same empty signature as CloseIncidentItem and the next DispId
		/// after it.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(134349345)]
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void DeleteIncidentItem();
	}

	/// <summary>
	/// Wrapper interface for COM interface: ISAFReg
	/// </summary>
	[System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
	[System.Runtime.InteropServices.GuidAttribute("833E4180-AFF7-4AC3-AAC2-9F24C1457BCE")]
	[System.Runtime.InteropServices.ComImportAttribute()]
	public interface ISAFReg {
		/// <summary>
		/// EOF begins ISAFReg. Every ISAFReg property is read-only, and EOF is marshaled as a
		/// VARIANT_BOOL.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(134348800)]
		bool EOF
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[System.Runtime.InteropServices.DispIdAttribute(134348800)]
			get;
		}

		/// <summary>
		/// VendorID is a read-only BSTR string. This interface declares no setters.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(134348801)]
		string VendorID
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[System.Runtime.InteropServices.DispIdAttribute(134348801)]
			[return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
			get;
		}

		/// <summary>
		/// ProductID here is read-only, unlike the read/write ProductID on ISAFIncident.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(134348802)]
		string ProductID
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[System.Runtime.InteropServices.DispIdAttribute(134348802)]
			[return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
			get;
		}

		/// <summary>
		/// VendorName is a read-only BSTR string.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(134348803)]
		string VendorName
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[System.Runtime.InteropServices.DispIdAttribute(134348803)]
			[return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
			get;
		}

		/// <summary>
		/// ProductName is read-only here and uses this interface's own DispId.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(134348804)]
		string ProductName
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[System.Runtime.InteropServices.DispIdAttribute(134348804)]
			[return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
			get;
		}

		/// <summary>
		/// ProductDescription is a read-only BSTR string.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(134348805)]
		string ProductDescription
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[System.Runtime.InteropServices.DispIdAttribute(134348805)]
			[return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
			get;
		}

		/// <summary>
		/// VendorIcon is typed as a string, so whatever it holds crosses as BSTR text and not as an
		/// image object.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(134348806)]
		string VendorIcon
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[System.Runtime.InteropServices.DispIdAttribute(134348806)]
			[return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
			get;
		}

		/// <summary>
		/// SupportUrl is a read-only BSTR string. It is not parsed or validated on the managed
		/// side.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(134348807)]
		string SupportUrl
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[System.Runtime.InteropServices.DispIdAttribute(134348807)]
			[return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
			get;
		}

		/// <summary>
		/// PublicKey is returned as a BSTR string, so any key material reaches managed code as text
		/// in whatever form the COM object supplies.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(134348808)]
		string PublicKey
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[System.Runtime.InteropServices.DispIdAttribute(134348808)]
			[return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
			get;
		}

		/// <summary>
		/// UserAccount is the last read-only property of ISAFReg.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(134348809)]
		string UserAccount
		{
			[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[System.Runtime.InteropServices.DispIdAttribute(134348809)]
			[return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
			get;
		}

		/// <summary>
		/// The DispIds jump here as well. MoveFirst and MoveNext are the only methods on ISAFReg,
		/// and they take and return nothing, so their effect can be seen only through the getters,
		/// such as EOF.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(134348816)]
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void MoveFirst();
		/// <summary>
		/// MoveNext is the last member, and its position fixes the end of the vtable layout.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(134348817)]
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void MoveNext();
	}

	/// <summary>
	/// Wrapper interface for COM interface: ISAFRemoteConnectionData
	/// </summary>
	[System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
	[System.Runtime.InteropServices.GuidAttribute("833E41AB-AFF7-4AC3-AAC2-9F24C1457BCE")]
	[System.Runtime.InteropServices.ComImportAttribute()]
	public interface ISAFRemoteConnectionData {
		/// <summary>
		/// ConnectionParms sends four strings as BSTRs and lSessionID as a 32-bit int, and returns
		/// a BSTR. A failure HRESULT is thrown as an exception instead of being returned.
		/// </summary>
		[return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
		[System.Runtime.InteropServices.DispIdAttribute(134351616)]
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		string ConnectionParms([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrServerName, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrUserName, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrDomainName, [System.Runtime.InteropServices.InAttribute()] int lSessionID, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrUserHelpBlob);
		/// <summary>
		/// Users takes no arguments and returns a typed IPCHCollection interface pointer. Its
		/// DispId sits well above ConnectionParms's, so the gap must be kept for late-bound
		/// callers.
		/// </summary>
		[return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
		[System.Runtime.InteropServices.DispIdAttribute(134351633)]
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		HelpServiceTypeLib.IPCHCollection Users();
		/// <summary>
		/// Both parameters are optional VARIANTs: UnmanagedType.Struct marshals each object as a
		/// VARIANT, and OptionalAttribute lets callers leave them out, so the COM object sees
		/// either a value or a missing argument for each.
		/// </summary>
		[return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
		[System.Runtime.InteropServices.DispIdAttribute(134351634)]
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		HelpServiceTypeLib.IPCHCollection Sessions([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object vUserName, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object vDomainName);
	}

	/// <summary>
	/// Wrapper interface for COM interface: ISAFRemoteDesktopConnection
	/// </summary>
	[System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
	[System.Runtime.InteropServices.GuidAttribute("833E41AC-AFF7-4AC3-AAC2-9F24C1457BCE")]
	[System.Runtime.InteropServices.ComImportAttribute()]
	public interface ISAFRemoteDesktopConnection {
		/// <summary>
		/// ConnectRemoteDesktop takes a server name as a BSTR and returns a typed
		/// ISAFRemoteConnectionData pointer, which leads on to ConnectionParms, Users and Sessions.
		/// </summary>
		[return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
		[System.Runtime.InteropServices.DispIdAttribute(134351360)]
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		HelpServiceTypeLib.ISAFRemoteConnectionData ConnectRemoteDesktop([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string ServerName);
	}
}
