#pragma warning disable 1591

namespace AldeTix
{
    using System;
    using System.Runtime.InteropServices;

    /// <summary>
    /// These values are passed to native code as plain 32-bit integers, so each number must match
    /// the type library; renumbering a member silently changes the meaning of calls.
    /// </summary>
    public enum SLConn_ConnType : int
    {
        
        SLConn_Type_PHONET = 0,
        
        SLConn_Type_OBEX = 1,
        
        SLConn_Type_SYNCML = 2,
        
        SLConn_Type_FT = 3,
    }
    
    public enum SLConn_ServType : int
    {
        
        SLConn_Serv_SYNCML = 0,
        
        SLConn_Serv_FT = 1,
        
        SLConn_Serv_OBEX = 2,
        
        SLConn_Serv_PHONET = 3,
        
        SLConn_Serv_CAPABILITY = 4,
        
        SLConn_Serv_PCD = 5,
    }
    
    public enum SLConn_ServerType : int
    {
        
        SLConn_Server_NOX = 0,
        
        SLConn_Server_New1 = 1,
        
        SLConn_Server_New2 = 2,
        
        SLConn_Server_New3 = 3,
        
        SLConn_Server_New4 = 4,
    }
    
    // A repeat of the enums FTOPERMODE and FTPATH in interop.aldetix.cs: kept, and left out of the build.
#if ALDETIX_REPEAT
    /// <summary>
    /// Numbering starts at 1, so the default value 0 is not a named mode.
    /// </summary>
    public enum FTOPERMODE : int
    {
        
        FT_CLIENT = 1,
        
        FT_SERVER = 2,
        
        FT_UNKNOWN = 3,
    }
    
    public enum FTPATH : int
    {
        
        ROOT = 1,
        
        PARENT = 2,
        
        SUB = 3,
    }
#endif
    
    /// <summary>
    /// Like the other operation enums, this has no member for 0, so an unset field of this type
    /// holds no named status.
    /// </summary>
    public enum FTOPSTATUS : int
    {
        
        STARTED = 1,
        
        ONGOING = 2,
        
        DONE = 3,
        
        CANCELLED = 4,
        
        FAILED = 5,
        
        UNITIALIZE = 6,
    }
    
    public enum FTTRANSFEROPER : int
    {
        
        FT_NONE = 1,
        
        FT_CHANGECURRENTFOLDER = 2,
        
        FT_GETCURRENTFOLDERLISTING = 3,
        
        FT_GETDEVICECAPABILITY = 4,
        
        FT_PUT = 5,
        
        FT_GET = 6,
        
        FT_CANCEL = 7,
        
        FT_DELETE = 8,
        
        FT_RENAME = 9,
        
        FT_CHANGEPERMISSION = 10,
        
        FT_COPY = 11,
        
        FT_MOVE = 12,
        
        FT_CONNECT = 13,
        
        FT_DISCONNECT = 14,
        
        FT_PCD_STATEOFAPPLICATIONS = 15,
        
        FT_PCD_INSTALL = 16,
        
        FT_PCD_CONVERSION = 17,
    }
    
    // A repeat of the enums FT_DATA_ITEM_TYPE and FT_CONNECT_SERVICE in interop.aldetix.cs: kept,
    // and left out of the build.
#if ALDETIX_REPEAT
    public enum FT_DATA_ITEM_TYPE : int
    {
        
        FT_FILE = 1,
        
        FT_FOLDER = 2,
    }
    
    public enum FT_CONNECT_SERVICE : int
    {
        
        FT_CONNECT_FOLDER_BROWSER = 1,
        
        FT_CONNECT_DEFAULT = 2,
        
        FT_NOT_CONNECT = 3,
    }
#endif
    
    /// <summary>
    /// These two values are not contiguous with 0 or 1; they must be kept exactly as declared.
    /// </summary>
    public enum FT_PCD_OPERTYPE : int
    {
        
        FT_PCD_STOP = 49,
        
        FT_PCD_START = 50,
    }

    /// <summary>
    /// The GUID must equal the interface ID the native component answers in QueryInterface, or the
    /// cast from the COM object fails. Flag 16 hides the type from type-library browsers only;
    /// calls are unaffected.
    /// </summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((System.Int16)(16)))]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown)]
    [System.Runtime.InteropServices.GuidAttribute("1C5140CE-B8DE-4DFD-BBA6-7B1808537578")]
    public interface ISLConnection
    {
        
        /// <summary>
        /// The stream is passed as a plain IUnknown, so the runtime does not check its interface;
        /// the native side must query for what it needs.
        /// </summary>
        void SetConnection([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IUnknown)] object pIDataStream);
        
        void RemoveConnection();
        
        /// <summary>
        /// Both strings are marshaled as BSTRs, and the marshaler frees the native copies after
        /// converting them.
        /// </summary>
        void GetServiceInfo([System.Runtime.InteropServices.Out, System.Runtime.InteropServices.ComAliasName("AldeTix.SLConn_ServType")] out SLConn_ServType peServType, [System.Runtime.InteropServices.Out, System.Runtime.InteropServices.ComAliasName("AldeTix.SLConn_ConnType")] out SLConn_ConnType peConnType, [System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] out string pstrVersion, [System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] out string pstrServInfo);
        
        void StartServerMode([System.Runtime.InteropServices.In, System.Runtime.InteropServices.ComAliasName("AldeTix.SLConn_ServerType")] SLConn_ServerType eServerType, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IUnknown)] object pIServer);
        
        void StopServerMode();
    }
    
    /// <summary>
    /// Members of this interface must stay in this exact order, because an IUnknown-based interface
    /// is called by vtable slot and not by name; inserting, removing or reordering a method sends
    /// every later call to the wrong native function. Flag 256 marks the type as OLE Automation
    /// compatible.
    /// </summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((System.Int16)(256)))]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown)]
    [System.Runtime.InteropServices.GuidAttribute("B126D2B8-C59B-439B-9AD3-D56B291284F0")]
    public interface IFTService
    {
        
        /// <summary>
        /// The data item goes across as an untyped IUnknown, and the item type tells the native
        /// side whether it describes a file or a folder.
        /// </summary>
        void Put([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IUnknown)] object pUnkDataItem, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.ComAliasName("AldeTix.FT_DATA_ITEM_TYPE")] FT_DATA_ITEM_TYPE ItemType);
        
        void ChangeCurrentFolder([System.Runtime.InteropServices.In, System.Runtime.InteropServices.ComAliasName("AldeTix.FTPATH")] FTPATH PathOperation, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string SubFolderName);
        
        void Cancel();
        
        void Delete([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IUnknown)] object pUnkDataItem, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.ComAliasName("AldeTix.FT_DATA_ITEM_TYPE")] FT_DATA_ITEM_TYPE ItemType);
        
        void Get([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IUnknown)] object pUnkDataItem, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.ComAliasName("AldeTix.FT_DATA_ITEM_TYPE")] FT_DATA_ITEM_TYPE ItemType);
        
        void GetCurrentFolderListing();
        
        void GetDeviceCapability();
        
        void Move([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IUnknown)] object pUnkDataItem, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.ComAliasName("AldeTix.FT_DATA_ITEM_TYPE")] FT_DATA_ITEM_TYPE ItemType);
        
        void Copy([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IUnknown)] object pUnkDataItem, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.ComAliasName("AldeTix.FT_DATA_ITEM_TYPE")] FT_DATA_ITEM_TYPE ItemType);
        
        void ChangePermission([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IUnknown)] object pUnkDataItem, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.ComAliasName("AldeTix.FT_DATA_ITEM_TYPE")] FT_DATA_ITEM_TYPE ItemType);
        
        void Rename([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IUnknown)] object pUnkDataItem, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.ComAliasName("AldeTix.FT_DATA_ITEM_TYPE")] FT_DATA_ITEM_TYPE ItemType);
        
        /// <summary>
        /// Flag 64 hides the method from type-library browsers, but it still takes its vtable slot,
        /// so it cannot be dropped from this declaration. A failing HRESULT from any of these void
        /// methods is raised as an exception instead of being returned.
        /// </summary>
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((System.Int16)(64)))]
        void FTInit([System.Runtime.InteropServices.In, System.Runtime.InteropServices.ComAliasName("AldeTix.FTOPERMODE")] FTOPERMODE mode, [System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IUnknown)] out object ppUnk);
        
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((System.Int16)(64)))]
        void Connect([System.Runtime.InteropServices.In, System.Runtime.InteropServices.ComAliasName("AldeTix.FT_CONNECT_SERVICE")] FT_CONNECT_SERVICE typeOfService);
        
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((System.Int16)(64)))]
        void Disconnect([System.Runtime.InteropServices.In, System.Runtime.InteropServices.ComAliasName("AldeTix.FT_CONNECT_SERVICE")] FT_CONNECT_SERVICE typeOfService);
    }
}
