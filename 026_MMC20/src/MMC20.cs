namespace MMC20
{

    using System;
    using System.Reflection;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    
    
    /// <summary>
    /// Calls on this sink arrive through IDispatch::Invoke and are matched by DispId alone. Method
    /// order is free, but each DispId must match the number the console fires, so do not renumber
    /// to close the gap between 9 and 11.
    /// </summary>
    [ComImportAttribute()]
    [GuidAttribute("FC7A4252-78AC-4532-8C5A-563CFE138863")]
    [InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FDispatchable)]
    public interface AppEvents
    {
        
        [DispIdAttribute(1)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnQuit([InAttribute()] [MarshalAsAttribute(UnmanagedType.Interface)] Application Application);
        
        [DispIdAttribute(2)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnDocumentOpen([InAttribute()] [MarshalAsAttribute(UnmanagedType.Interface)] Document Document, [InAttribute()] int New);
        
        [DispIdAttribute(3)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnDocumentClose([InAttribute()] [MarshalAsAttribute(UnmanagedType.Interface)] Document Document);
        
        [DispIdAttribute(4)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnSnapInAdded([InAttribute()] [MarshalAsAttribute(UnmanagedType.Interface)] Document Document, [InAttribute()] [MarshalAsAttribute(UnmanagedType.Interface)] SnapIn SnapIn);
        
        [DispIdAttribute(5)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnSnapInRemoved([InAttribute()] [MarshalAsAttribute(UnmanagedType.Interface)] Document Document, [InAttribute()] [MarshalAsAttribute(UnmanagedType.Interface)] SnapIn SnapIn);
        
        [DispIdAttribute(6)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnNewView([InAttribute()] [MarshalAsAttribute(UnmanagedType.Interface)] View View);
        
        [DispIdAttribute(7)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnViewClose([InAttribute()] [MarshalAsAttribute(UnmanagedType.Interface)] View View);
        
        [DispIdAttribute(8)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnViewChange([InAttribute()] [MarshalAsAttribute(UnmanagedType.Interface)] View View, [InAttribute()] [MarshalAsAttribute(UnmanagedType.Interface)] Node NewOwnerNode);
        
        [DispIdAttribute(9)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnSelectionChange([InAttribute()] [MarshalAsAttribute(UnmanagedType.Interface)] View View, [InAttribute()] [MarshalAsAttribute(UnmanagedType.Interface)] Nodes NewNodes);
        
        [DispIdAttribute(11)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnContextMenuExecuted([InAttribute()] [MarshalAsAttribute(UnmanagedType.Interface)] MenuItem MenuItem);
        
        [DispIdAttribute(12)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnToolbarButtonClicked();
        
        [DispIdAttribute(13)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnListUpdated([InAttribute()] [MarshalAsAttribute(UnmanagedType.Interface)] View View);
    }
    
    /// <summary>
    /// The runtime reads ComSourceInterfaces to hook the AppEvents_Event events to the console's
    /// connection point. The string lists source interface names separated by nul characters and
    /// ends in a double nul, so its text must keep matching the namespace-qualified AppEvents name.
    /// </summary>
    [ComImportAttribute()]
    [GuidAttribute("49B2791A-B1AE-4C90-9B8E-E860BA07F889")]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [ComSourceInterfacesAttribute("MMC20.AppEvents\0\0")]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FCanCreate)]
    public partial class ApplicationClass : _Application, Application, AppEvents_Event
    {
        
        [DispIdAttribute(2)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Help();
        
        /// <summary>
        /// PreserveSig on a void method drops the returned HRESULT. A failed Quit, like a failed
        /// Help, raises no exception, and the caller cannot detect it.
        /// </summary>
        [DispIdAttribute(3)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Quit();
        
        /// <summary>
        /// Without PreserveSig, a failing HRESULT is turned into a COMException. Load, Show and
        /// Hide therefore throw where Help and Quit stay silent. The file name crosses as a BSTR.
        /// </summary>
        [DispIdAttribute(5)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Load([InAttribute()] [MarshalAsAttribute(UnmanagedType.BStr)] string Filename);
        
        [DispIdAttribute(8)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Show();
        
        [DispIdAttribute(9)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Hide();
    }
    
    /// <summary>
    /// Events are wired the same way as on ApplicationClass, through the same source interface
    /// string. ConnectTo and Disconnect lack PreserveSig, so a failing HRESULT from either throws a
    /// COMException.
    /// </summary>
    [ComImportAttribute()]
    [GuidAttribute("ADE6444B-C91F-4E37-92A4-5BB430A33340")]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FCanCreate)]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [ComSourceInterfacesAttribute("MMC20.AppEvents\0\0")]
    public partial class AppEventsDHTMLConnectorClass : _EventConnector, AppEventsDHTMLConnector, AppEvents_Event
    {
        
        [DispIdAttribute(1)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void ConnectTo([InAttribute()] [MarshalAsAttribute(UnmanagedType.Interface)] Application Application);
        
        [DispIdAttribute(2)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Disconnect();
    }
    
    /// <summary>
    /// These delegates are hidden from type libraries and from COM. Each one's parameter list,
    /// marshaling included, mirrors the AppEvents method of the same name and must stay in step
    /// with it.
    /// </summary>
    [ComVisibleAttribute(false)]
    public delegate void AppEvents_OnContextMenuExecutedEventHandler([InAttribute()] [MarshalAsAttribute(UnmanagedType.Interface)] MenuItem MenuItem);
    
    [ComVisibleAttribute(false)]
    public delegate void AppEvents_OnDocumentCloseEventHandler([InAttribute()] [MarshalAsAttribute(UnmanagedType.Interface)] Document Document);
    
    [ComVisibleAttribute(false)]
    public delegate void AppEvents_OnDocumentOpenEventHandler([InAttribute()] [MarshalAsAttribute(UnmanagedType.Interface)] Document Document, [InAttribute()] int New);
    
    [ComVisibleAttribute(false)]
    public delegate void AppEvents_OnListUpdatedEventHandler([InAttribute()] [MarshalAsAttribute(UnmanagedType.Interface)] View View);
    
    [ComVisibleAttribute(false)]
    public delegate void AppEvents_OnNewViewEventHandler([InAttribute()] [MarshalAsAttribute(UnmanagedType.Interface)] View View);
    
    [ComVisibleAttribute(false)]
    public delegate void AppEvents_OnQuitEventHandler([InAttribute()] [MarshalAsAttribute(UnmanagedType.Interface)] Application Application);
    
    [ComVisibleAttribute(false)]
    public delegate void AppEvents_OnSelectionChangeEventHandler([InAttribute()] [MarshalAsAttribute(UnmanagedType.Interface)] View View, [InAttribute()] [MarshalAsAttribute(UnmanagedType.Interface)] Nodes NewNodes);
    
    [ComVisibleAttribute(false)]
    public delegate void AppEvents_OnSnapInAddedEventHandler([InAttribute()] [MarshalAsAttribute(UnmanagedType.Interface)] Document Document, [InAttribute()] [MarshalAsAttribute(UnmanagedType.Interface)] SnapIn SnapIn);
    
    [ComVisibleAttribute(false)]
    public delegate void AppEvents_OnSnapInRemovedEventHandler([InAttribute()] [MarshalAsAttribute(UnmanagedType.Interface)] Document Document, [InAttribute()] [MarshalAsAttribute(UnmanagedType.Interface)] SnapIn SnapIn);
    
    [ComVisibleAttribute(false)]
    public delegate void AppEvents_OnToolbarButtonClickedEventHandler();
    
    [ComVisibleAttribute(false)]
    public delegate void AppEvents_OnViewChangeEventHandler([InAttribute()] [MarshalAsAttribute(UnmanagedType.Interface)] View View, [InAttribute()] [MarshalAsAttribute(UnmanagedType.Interface)] Node NewOwnerNode);
    
    [ComVisibleAttribute(false)]
    public delegate void AppEvents_OnViewCloseEventHandler([InAttribute()] [MarshalAsAttribute(UnmanagedType.Interface)] View View);
    
    /// <summary>
    /// Without an InterfaceType attribute, a ComImport interface is treated as dual. Early-bound
    /// calls then go through vtable slots taken from declaration order, so the members must keep
    /// this order and their DispIds, or calls land on the wrong native method.
    /// </summary>
    [ComImportAttribute()]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    [GuidAttribute("AD4D6CA6-912F-409B-A26E-7FD234AEF542")]
    public interface Extension
    {
        
        [DispIdAttribute(1)]
        string Name
        {
            // The getter repeats the property's DispId, and the two must agree; the same holds for
            // every accessor in this file.
            [DispIdAttribute(1)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [return: MarshalAsAttribute(UnmanagedType.BStr)]
            get;
        }
        
        [DispIdAttribute(2)]
        string Vendor
        {
            [DispIdAttribute(2)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [return: MarshalAsAttribute(UnmanagedType.BStr)]
            get;
        }
        
        [DispIdAttribute(3)]
        string Version
        {
            [DispIdAttribute(3)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [return: MarshalAsAttribute(UnmanagedType.BStr)]
            get;
        }
        
        [DispIdAttribute(4)]
        Extensions Extensions
        {
            [DispIdAttribute(4)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [return: MarshalAsAttribute(UnmanagedType.Interface)]
            get;
        }
        
        [DispIdAttribute(5)]
        string SnapinCLSID
        {
            [DispIdAttribute(5)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [return: MarshalAsAttribute(UnmanagedType.BStr)]
            get;
        }
        
        /// <summary>
        /// Enable is a plain int, not a bool, so the value passes through unchanged as a 32-bit
        /// integer; the same applies to Enable below.
        /// </summary>
        [DispIdAttribute(6)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void EnableAllExtensions([InAttribute()] int Enable);
        
        [DispIdAttribute(7)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Enable([InAttribute()] int Enable);
    }
    
    /// <summary>
    /// DefaultMember("Item") lets late-bound callers index the collection directly. C# gets no
    /// indexer from it and must call Item explicitly.
    /// </summary>
    [ComImportAttribute()]
    [GuidAttribute("383D4D97-FC44-478B-B139-6323DC48611C")]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    [DefaultMemberAttribute("Item")]
    public interface Columns : System.Collections.IEnumerable
    {
        
        [DispIdAttribute(0)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        Column Item([InAttribute()] int Index);
        
        [DispIdAttribute(1)]
        int Count
        {
            [DispIdAttribute(1)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
        }
        
        /// <summary>
        /// DispId -4 is DISPID_NEWENUM. The custom marshaler wraps the returned enumerator as an
        /// IEnumerator, so foreach works on the collection. The marshaler is located by the full
        /// assembly name in the string, so that text must stay exact, or enumeration fails at call
        /// time.
        /// </summary>
        [DispIdAttribute(-4)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAsAttribute(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, " +
            "CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11" +
            "d50a3a")]
        System.Collections.IEnumerator GetEnumerator();
    }
    
    [ComImportAttribute()]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    [GuidAttribute("FD1C5F63-2B16-4D06-9AB3-F45350B940AB")]
    [DefaultMemberAttribute("Name")]
    public interface Column
    {
        
        /// <summary>
        /// Through DispId 0, Name is the default member, yet it is declared as a method. C# callers
        /// must write Name() rather than read a property.
        /// </summary>
        [DispIdAttribute(0)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAsAttribute(UnmanagedType.BStr)]
        string Name();
        
        [DispIdAttribute(1)]
        int Width
        {
            [DispIdAttribute(1)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [DispIdAttribute(1)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: InAttribute()]
            set;
        }
        
        [DispIdAttribute(2)]
        int DisplayPosition
        {
            [DispIdAttribute(2)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [DispIdAttribute(2)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: InAttribute()]
            set;
        }
        
        /// <summary>
        /// Hidden is a plain int in both directions, so callers read and write raw values rather
        /// than a bool.
        /// </summary>
        [DispIdAttribute(3)]
        int Hidden
        {
            [DispIdAttribute(3)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [DispIdAttribute(3)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: InAttribute()]
            set;
        }
        
        [DispIdAttribute(4)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetAsSortColumn([InAttribute()] ColumnSortOrder SortOrder);
        
        [DispIdAttribute(5)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int IsSortColumn();
    }
    
    [ComImportAttribute()]
    [GuidAttribute("DAB39CE0-25E6-4E07-8362-BA9C95706545")]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface ContextMenu : System.Collections.IEnumerable
    {
        
        /// <summary>
        /// Here GetEnumerator comes before the indexer, the reverse of Columns. Vtable slots follow
        /// declaration order, so neither interface may be reordered to look like the other.
        /// </summary>
        [DispIdAttribute(-4)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAsAttribute(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, " +
            "CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11" +
            "d50a3a")]
        System.Collections.IEnumerator GetEnumerator();
        
        /// <summary>
        /// UnmanagedType.Struct passes the key as a VARIANT, so the callee sees whatever type the
        /// caller boxes. An int and a string arrive as different VARIANT types.
        /// </summary>
        [DispIdAttribute(0)]
        MenuItem this[[InAttribute()] [MarshalAsAttribute(UnmanagedType.Struct)] object IndexOrPath]
        {
            [DispIdAttribute(0)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [return: MarshalAsAttribute(UnmanagedType.Interface)]
            get;
        }
        
        [DispIdAttribute(1)]
        int Count
        {
            [DispIdAttribute(1)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
        }
    }
    
    /// <summary>
    /// Managed vtable slots come from declaration order, not DispId values. The jump from 13 to 20
    /// therefore does not shift any slot, and only late-bound calls use the numbers. Keep members
    /// in this order.
    /// </summary>
    [ComImportAttribute()]
    [GuidAttribute("225120D6-1E0F-40A3-93FE-1079E6A8017B")]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface Document
    {
        
        [DispIdAttribute(1)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Save();
        
        [DispIdAttribute(2)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SaveAs([InAttribute()] [MarshalAsAttribute(UnmanagedType.BStr)] string Filename);
        
        /// <summary>
        /// SaveChanges is a plain int and goes to the console as given. Without PreserveSig, a
        /// failed close throws a COMException.
        /// </summary>
        [DispIdAttribute(3)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Close([InAttribute()] int SaveChanges);
        
        [DispIdAttribute(4)]
        Views Views
        {
            [DispIdAttribute(4)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [return: MarshalAsAttribute(UnmanagedType.Interface)]
            get;
        }
        
        [DispIdAttribute(5)]
        SnapIns SnapIns
        {
            [DispIdAttribute(5)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [return: MarshalAsAttribute(UnmanagedType.Interface)]
            get;
        }
        
        [DispIdAttribute(6)]
        View ActiveView
        {
            [DispIdAttribute(6)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [return: MarshalAsAttribute(UnmanagedType.Interface)]
            get;
        }
        
        [DispIdAttribute(7)]
        string Name
        {
            [DispIdAttribute(7)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [return: MarshalAsAttribute(UnmanagedType.BStr)]
            get;
            [DispIdAttribute(7)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: InAttribute()]
            [param: MarshalAsAttribute(UnmanagedType.BStr)]
            set;
        }
        
        [DispIdAttribute(8)]
        string Location
        {
            [DispIdAttribute(8)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [return: MarshalAsAttribute(UnmanagedType.BStr)]
            get;
        }
        
        [DispIdAttribute(9)]
        int IsSaved
        {
            [DispIdAttribute(9)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
        }
        
        /// <summary>
        /// DocumentMode crosses as a 32-bit integer. An arbitrary int cast to the enum is not
        /// rejected on the managed side before it reaches the console.
        /// </summary>
        [DispIdAttribute(10)]
        DocumentMode Mode
        {
            [DispIdAttribute(10)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [DispIdAttribute(10)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: InAttribute()]
            set;
        }
        
        [DispIdAttribute(11)]
        Node RootNode
        {
            [DispIdAttribute(11)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [return: MarshalAsAttribute(UnmanagedType.Interface)]
            get;
        }
        
        [DispIdAttribute(12)]
        ScopeNamespace ScopeNamespace
        {
            [DispIdAttribute(12)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [return: MarshalAsAttribute(UnmanagedType.Interface)]
            get;
        }
        
        [DispIdAttribute(13)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        Properties CreateProperties();
        
        [DispIdAttribute(20)]
        Application Application
        {
            [DispIdAttribute(20)]
            [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [return: MarshalAsAttribute(UnmanagedType.Interface)]
            get;
        }
    }
    
    /// <summary>
    /// Each number must equal the native constant, because the enum is passed as its underlying
    /// int.
    /// </summary>
    public enum ColumnSortOrder
    {
        
        SortOrder_Ascending = 0,
        
        SortOrder_Descending = 1,
    }
    
    /// <summary>
    /// The values run sequentially from 0 to 3 and are not bits, so combining them with | yields
    /// another member or an undeclared number rather than a set.
    /// </summary>
    public enum DocumentMode
    {
        
        DocumentMode_Author = 0,
        
        DocumentMode_User = 1,
        
        DocumentMode_User_MDI = 2,
        
        DocumentMode_User_SDI = 3,
    }
    
    /// <summary>
    /// The nonzero values are single bits, so they combine with |; for example, Unicode |
    /// TabDelimited gives 3. With no Flags attribute, ToString on that combination prints "3"
    /// rather than names. Default (0) is the value with no bit set.
    /// </summary>
    public enum ExportListOptions
    {
        
        ExportListOptions_Default = 0,
        
        ExportListOptions_Unicode = 1,
        
        ExportListOptions_TabDelimited = 2,
        
        ExportListOptions_SelectedItemsOnly = 4,
    }
}
