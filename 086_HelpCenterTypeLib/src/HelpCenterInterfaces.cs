/*
 * Declares managed views of COM interfaces so .NET code can call an unmanaged help center
 * component. Each interface is marked ComImport with a fixed GUID, and every accessor and method
 * is an InternalCall stub whose call the runtime forwards through COM interop, so no logic runs
 * here. Values cross the boundary by the marshaling rules on each member: strings as BSTRs,
 * objects as VARIANTs, and interface results as COM pointers wrapped in runtime callable wrappers.
 * The interfaces connect through their signatures: a session hands out session items and takes one
 * back in Navigate, and the text helpers produce parsed URL objects. GUIDs, DispIds and member
 * order must stay in step with the registered type library, because COM binds by these rather than
 * by the C# names.
 */
namespace HelpCenterTypeLib
{

    #region Binary type definition

    //Base type for an interface: IPCHHelpSession
    [System.Runtime.InteropServices.TypeLibTypeAttribute(4160)]
    [System.Runtime.InteropServices.GuidAttribute("FC7D9E20-3F9E-11D3-93C0-00C04F72DAF7")]
    [System.Runtime.InteropServices.ComImport()]
    public interface IPCHHelpSession
    {
        /// <summary>
        /// Read-only property. Its getter repeats the property's DispId, which is how late-bound
        /// callers reach it. The value arrives typed as IPCHHelpSessionItem, the same interface
        /// that Navigate below accepts.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(135267584)]
        global::HelpCenterTypeLib.IPCHHelpSessionItem CurrentContext
        {
            // UnmanagedType.Interface marshals the result as a pointer to the item's own interface
            // rather than a bare IUnknown or IDispatch. A null COM pointer surfaces as a null
            // reference.
            [System.Runtime.InteropServices.DispIdAttribute(135267584)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }

        /// <summary>
        /// The tagHS_MODE argument is passed by value as its underlying integer. The result is a
        /// collection interface from the HelpServiceTypeLib namespace. With no PreserveSig
        /// attribute, the COM return value comes from the hidden out/retval parameter, and a
        /// failing HRESULT is thrown as an exception instead of being returned.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(135267600)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        global::HelpServiceTypeLib.IPCHCollection VisitedHelpPages([System.Runtime.InteropServices.In()] global::HelpCenterTypeLib.tagHS_MODE hsMode);

        /// <summary>
        /// Both arguments are marshaled as BSTRs in declaration order, URL first and title second.
        /// Because both are string, swapping them is not caught at compile time.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(135267616)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SetTitle([System.Runtime.InteropServices.In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrURL, [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrTitle);

        /// <summary>
        /// Takes a single BSTR URL. A null string is passed as a null BSTR, with no check on the
        /// managed side.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(135267617)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ForceNavigation([System.Runtime.InteropServices.In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrURL);

        /// <summary>
        /// This method and EraseNavigation take no arguments and return nothing. The only outcome
        /// .NET can observe is normal return or a COMException raised from a failing HRESULT.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(135267618)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void IgnoreNavigation();

        [System.Runtime.InteropServices.DispIdAttribute(135267619)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void EraseNavigation();

        /// <summary>
        /// With default interop marshaling on COM interface methods, the bool result travels as a
        /// VARIANT_BOOL and is converted to a .NET bool on return.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(135267620)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool IsNavigating();

        /// <summary>
        /// lLength is a 32-bit signed integer passed by value. Nothing on the managed side checks
        /// its range, so zero, negative or oversized counts reach the COM object unchanged.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(135267632)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Back([System.Runtime.InteropServices.In()] int lLength);

        /// <summary>
        /// Same parameter shape and lack of managed-side range checking as Back.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(135267633)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Forward([System.Runtime.InteropServices.In()] int lLength);

        /// <summary>
        /// Takes the same 32-bit count as Back and Forward. The bool answer comes back through
        /// VARIANT_BOOL conversion like IsNavigating.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(135267634)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool IsValid([System.Runtime.InteropServices.In()] int lLength);

        /// <summary>
        /// The item is passed as an interface pointer. An item obtained from CurrentContext already
        /// wraps a COM object and is handed back as that pointer. A managed class implementing the
        /// interface would instead be exposed through a COM callable wrapper.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(135267635)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Navigate([System.Runtime.InteropServices.In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] global::HelpCenterTypeLib.IPCHHelpSessionItem pHSI);

        /// <summary>
        /// bstrName is a BSTR, while vInfo and vURL are object parameters marshaled as VARIANTs.
        /// Because they are marked Optional, C# callers may leave them out, and an omitted argument
        /// travels as the missing-parameter VARIANT rather than as null or an empty string.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(135267648)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ChangeContext([System.Runtime.InteropServices.In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrName, [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.Optional(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object vInfo, [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.Optional(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object vURL);
    }

    //Base type for an interface: IPCHHelpSessionItem
    [System.Runtime.InteropServices.TypeLibTypeAttribute(4160)]
    [System.Runtime.InteropServices.GuidAttribute("FC7D9E21-3F9E-11D3-93C0-00C04F72DAF7")]
    [System.Runtime.InteropServices.ComImport()]
    public interface IPCHHelpSessionItem
    {
        /// <summary>
        /// Read-only string property returned as a BSTR. The COM side allocates it, and interop
        /// converts it to a .NET string and frees the BSTR.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(135267840)]
        string SKU
        {
            [System.Runtime.InteropServices.DispIdAttribute(135267840)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }

        /// <summary>
        /// Read-only 32-bit integer. No conversion is applied beyond copying the value.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(135267841)]
        int Language
        {
            [System.Runtime.InteropServices.DispIdAttribute(135267841)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }

        /// <summary>
        /// Read-only BSTR string, marshaled like SKU.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(135267842)]
        string URL
        {
            [System.Runtime.InteropServices.DispIdAttribute(135267842)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }

        /// <summary>
        /// Read-only BSTR string, marshaled like SKU.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(135267843)]
        string Title
        {
            [System.Runtime.InteropServices.DispIdAttribute(135267843)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }

        /// <summary>
        /// A DateTime on a COM interface maps to the OLE Automation DATE type, a double counting
        /// days. Precision and range therefore follow that format rather than DateTime's tick
        /// resolution.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(135267844)]
        System.DateTime LastVisited
        {
            [System.Runtime.InteropServices.DispIdAttribute(135267844)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }

        /// <summary>
        /// Declared as DateTime, so it goes through the same DATE conversion as LastVisited rather
        /// than arriving as a TimeSpan.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(135267845)]
        System.DateTime Duration
        {
            [System.Runtime.InteropServices.DispIdAttribute(135267845)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }

        /// <summary>
        /// Read-only 32-bit integer count.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(135267846)]
        int NumOfHits
        {
            [System.Runtime.InteropServices.DispIdAttribute(135267846)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }

        /// <summary>
        /// This and the next two properties are read-only BSTR strings, with consecutive DispIds
        /// within this interface.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(135267847)]
        string ContextName
        {
            [System.Runtime.InteropServices.DispIdAttribute(135267847)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }

        /// <summary>
        /// Read-only BSTR string, marshaled like ContextName.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(135267848)]
        string ContextInfo
        {
            [System.Runtime.InteropServices.DispIdAttribute(135267848)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }

        /// <summary>
        /// Read-only BSTR string, marshaled like ContextName.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(135267849)]
        string ContextURL
        {
            [System.Runtime.InteropServices.DispIdAttribute(135267849)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }

        /// <summary>
        /// IndexerName makes this indexer appear as a member named Property to languages that use
        /// names, while C# callers write item[name]. Getter and setter share one DispId, matching a
        /// COM property that takes a name argument.
        /// </summary>
        [System.Runtime.CompilerServices.IndexerName("Property")]
        [System.Runtime.InteropServices.DispIdAttribute(135267850)]
        object this[[System.Runtime.InteropServices.In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrName]
        {
            // The value comes back as a VARIANT. Its .NET runtime type depends on the variant type
            // set by the COM side, so callers must test it before casting.
            [System.Runtime.InteropServices.DispIdAttribute(135267850)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            // The assigned object is converted to a VARIANT. Its .NET type decides the variant
            // type the COM object receives, for example a string becomes a BSTR variant.
            [System.Runtime.InteropServices.DispIdAttribute(135267850)]
            [param: System.Runtime.InteropServices.In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            set;
        }

        /// <summary>
        /// Takes the same BSTR name used by the indexer and returns a VARIANT_BOOL-marshaled bool.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(135267856)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool CheckProperty([System.Runtime.InteropServices.In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrName);
    }

    //Base type for an interface: IPCHHelpViewerWrapper
    [System.Runtime.InteropServices.TypeLibTypeAttribute(4160)]
    [System.Runtime.InteropServices.GuidAttribute("FC7D9E16-3F9E-11D3-93C0-00C04F72DAF7")]
    [System.Runtime.InteropServices.ComImport()]
    public interface IPCHHelpViewerWrapper
    {
        /// <summary>
        /// Unlike IPCHHelpSession.Navigate, which takes a session item interface, this overload of
        /// the idea takes a plain BSTR URL.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(135267344)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Navigate([System.Runtime.InteropServices.In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrURL);

        /// <summary>
        /// No arguments and no result. Failure surfaces only as an exception from the HRESULT.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(135267345)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Print();
    }

    //Base type for an interface: IPCHOptions
    [System.Runtime.InteropServices.TypeLibTypeAttribute(4160)]
    [System.Runtime.InteropServices.GuidAttribute("FC7D9E32-3F9E-11D3-93C0-00C04F72DAF7")]
    [System.Runtime.InteropServices.ComImport()]
    public interface IPCHOptions
    {
        /// <summary>
        /// Read/write property whose getter and setter both carry the property's DispId. The bool
        /// crosses as a VARIANT_BOOL in both directions.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(135268608)]
        bool ShowFavorites
        {
            // The getter must keep the same DispId as the property so dispatch-based callers still
            // find it.
            [System.Runtime.InteropServices.DispIdAttribute(135268608)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            // Each assignment is its own COM call. Setting several options means several round
            // trips.
            [System.Runtime.InteropServices.DispIdAttribute(135268608)]
            [param: System.Runtime.InteropServices.In()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            set;
        }

        /// <summary>
        /// Read/write bool with the same marshaling as ShowFavorites.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(135268609)]
        bool ShowHistory
        {
            [System.Runtime.InteropServices.DispIdAttribute(135268609)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(135268609)]
            [param: System.Runtime.InteropServices.In()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            set;
        }

        /// <summary>
        /// Read/write enum property. tagOPT_FONTSIZE values pass as their underlying integers, and
        /// an integer cast to the enum that has no named member is still passed through unchecked.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(135268610)]
        global::HelpCenterTypeLib.tagOPT_FONTSIZE FontSize
        {
            [System.Runtime.InteropServices.DispIdAttribute(135268610)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(135268610)]
            [param: System.Runtime.InteropServices.In()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            set;
        }

        /// <summary>
        /// Read/write enum property of type tagTB_MODE, marshaled the same way as FontSize.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(135268611)]
        global::HelpCenterTypeLib.tagTB_MODE TextLabels
        {
            [System.Runtime.InteropServices.DispIdAttribute(135268611)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(135268611)]
            [param: System.Runtime.InteropServices.In()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            set;
        }

        /// <summary>
        /// Read/write bool, marshaled as VARIANT_BOOL like the other flags here.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(135268612)]
        bool DisableScriptDebugger
        {
            [System.Runtime.InteropServices.DispIdAttribute(135268612)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(135268612)]
            [param: System.Runtime.InteropServices.In()]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            set;
        }

        /// <summary>
        /// A separate call with no arguments. Nothing in the setters above invokes it, so its
        /// effect only happens when a caller calls it explicitly.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(135268624)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Apply();
    }

    //Base type for an interface: IPCHParsedURL
    [System.Runtime.InteropServices.TypeLibTypeAttribute(4160)]
    [System.Runtime.InteropServices.GuidAttribute("FC7D9E81-3F9E-11D3-93C0-00C04F72DAF7")]
    [System.Runtime.InteropServices.ComImport()]
    public interface IPCHParsedURL
    {
        /// <summary>
        /// Read/write BSTR property. Getter and setter share the DispId, and the setter marks its
        /// value as an input BSTR.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(135270208)]
        string BasePart
        {
            [System.Runtime.InteropServices.DispIdAttribute(135270208)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(135270208)]
            [param: System.Runtime.InteropServices.In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            set;
        }

        /// <summary>
        /// Read-only property returned as a VARIANT. The .NET type of the object depends on the
        /// variant the COM side fills, so callers must inspect it before use.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(135270209)]
        object QueryParameters
        {
            [System.Runtime.InteropServices.DispIdAttribute(135270209)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }

        /// <summary>
        /// The name goes in as a BSTR, but the result comes back as a VARIANT object rather than a
        /// string.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(135270224)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        object GetQueryParameter([System.Runtime.InteropServices.In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrName);

        /// <summary>
        /// Both name and value are BSTRs, so values are set as strings even though
        /// GetQueryParameter returns a VARIANT.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(135270225)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SetQueryParameter([System.Runtime.InteropServices.In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrName, [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrValue);

        /// <summary>
        /// Takes only the parameter name as a BSTR and returns nothing.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(135270226)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DeleteQueryParameter([System.Runtime.InteropServices.In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrName);

        /// <summary>
        /// Takes no arguments and returns a BSTR converted to a .NET string.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(135270227)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        string BuildFullURL();
    }

    //Base type for an interface: IPCHPrintEngine
    [System.Runtime.InteropServices.TypeLibTypeAttribute(4160)]
    [System.Runtime.InteropServices.GuidAttribute("FC7D9E50-3F9E-11D3-93C0-00C04F72DAF7")]
    [System.Runtime.InteropServices.ComImport()]
    public interface IPCHPrintEngine
    {
        /// <summary>
        /// Write-only property with no getter, so an assigned value cannot be read back through
        /// this interface. MarshalAs IDispatch requires the object to be exposed to COM through
        /// IDispatch.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(135268864)]
        object onProgress
        {
            [System.Runtime.InteropServices.DispIdAttribute(135268864)]
            [param: System.Runtime.InteropServices.In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            set;
        }

        /// <summary>
        /// Write-only like onProgress, with the same IDispatch marshaling for the assigned object.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(135268865)]
        object onComplete
        {
            [System.Runtime.InteropServices.DispIdAttribute(135268865)]
            [param: System.Runtime.InteropServices.In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            set;
        }

        /// <summary>
        /// Takes one BSTR URL per call and returns nothing.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(135268880)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void AddTopic([System.Runtime.InteropServices.In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrURL);

        /// <summary>
        /// Start and Abort take no arguments. Any failure is reported only through an exception
        /// from the HRESULT.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(135268881)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Start();

        [System.Runtime.InteropServices.DispIdAttribute(135268882)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Abort();
    }

    //Base type for an interface: IPCHScriptableStream
    [System.Runtime.InteropServices.TypeLibTypeAttribute(4160)]
    [System.Runtime.InteropServices.GuidAttribute("FC7D9E13-3F9E-11D3-93C0-00C04F72DAF7")]
    [System.Runtime.InteropServices.ComImport()]
    public interface IPCHScriptableStream
    {
        /// <summary>
        /// Read-only 32-bit signed integer. Sizes that do not fit in an int cannot be represented
        /// through this property.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(135267072)]
        int Size
        {
            [System.Runtime.InteropServices.DispIdAttribute(135267072)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }

        /// <summary>
        /// lCount is a 32-bit signed integer. The data comes back as a VARIANT, so its .NET type
        /// depends on the variant type chosen by the COM side.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(135267073)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        object Read([System.Runtime.InteropServices.In()] int lCount);

        /// <summary>
        /// Same count parameter as Read, but the result is a BSTR string rather than a VARIANT.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(135267074)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        string ReadHex([System.Runtime.InteropServices.In()] int lCount);

        /// <summary>
        /// Takes a count and the data as a VARIANT-marshaled object, whose .NET type decides the
        /// variant type sent. Returns a 32-bit integer result.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(135267075)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int Write([System.Runtime.InteropServices.In()] int lCount, [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object vData);

        /// <summary>
        /// Same shape as Write, except the data is passed as a BSTR string instead of a VARIANT.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(135267076)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int WriteHex([System.Runtime.InteropServices.In()] int lCount, [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrData);

        /// <summary>
        /// The offset is a 32-bit signed int and the origin is a BSTR string rather than an enum,
        /// so an invalid origin cannot be rejected at compile time. Returns an int.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(135267077)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int Seek([System.Runtime.InteropServices.In()] int lOffset, [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrOrigin);

        /// <summary>
        /// No arguments and no result. Failure surfaces only as an exception from the HRESULT.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(135267078)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Close();
    }

    //Base type for an interface: IPCHTextHelpers
    [System.Runtime.InteropServices.TypeLibTypeAttribute(4160)]
    [System.Runtime.InteropServices.GuidAttribute("FC7D9E80-3F9E-11D3-93C0-00C04F72DAF7")]
    [System.Runtime.InteropServices.ComImport()]
    public interface IPCHTextHelpers
    {
        /// <summary>
        /// bstrText is a BSTR. vQuote is an optional VARIANT, and when it is omitted the
        /// missing-parameter VARIANT is sent instead of a null string.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(135270144)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        string QuoteEscape([System.Runtime.InteropServices.In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrText, [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.Optional(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object vQuote);

        /// <summary>
        /// The text is a BSTR and vAsQueryString is an optional VARIANT. Omitting it sends the
        /// missing-parameter VARIANT.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(135270145)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        string URLUnescape([System.Runtime.InteropServices.In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrText, [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.Optional(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object vAsQueryString);

        /// <summary>
        /// Same parameter shape and optional-argument handling as URLUnescape.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(135270146)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        string URLEscape([System.Runtime.InteropServices.In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrText, [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.Optional(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object vAsQueryString);

        /// <summary>
        /// Single BSTR in, BSTR out, with no optional arguments.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(135270147)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        string HTMLEscape([System.Runtime.InteropServices.In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrText);

        /// <summary>
        /// Returns an IPCHParsedURL interface pointer wrapped as a runtime callable wrapper. This
        /// is how the parsed-URL object declared above is obtained through this interface.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(135270160)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        global::HelpCenterTypeLib.IPCHParsedURL ParseURL([System.Runtime.InteropServices.In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrURL);

        /// <summary>
        /// Takes a 32-bit integer passed by value and returns a BSTR string.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(135270161)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        string GetLCIDDisplayString([System.Runtime.InteropServices.In()] int lLCID);
    }

    //Base type for an interface: IPCHToolBar
    [System.Runtime.InteropServices.TypeLibTypeAttribute(4160)]
    [System.Runtime.InteropServices.GuidAttribute("FC7D9E18-3F9E-11D3-93C0-00C04F72DAF7")]
    [System.Runtime.InteropServices.ComImport()]
    public interface IPCHToolBar
    {
        /// <summary>
        /// The text goes as a BSTR and fEnabled as a VARIANT_BOOL, with the bool converted on the
        /// way in.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(135269128)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SetState([System.Runtime.InteropServices.In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrText, [System.Runtime.InteropServices.In()] bool fEnabled);

        /// <summary>
        /// Same parameter shape as SetState, with the bool marshaled as VARIANT_BOOL.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(135269129)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SetVisibility([System.Runtime.InteropServices.In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrText, [System.Runtime.InteropServices.In()] bool fVisible);
    }


    #endregion
}
