#pragma warning disable 1591

namespace CalleTro
{
    using System;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    ///  Alert types as specified in SyncML
    /// </summary>
    [Guid("F770F5B8-7C6C-4ECC-9A86-94AD1D58A285")]
    public enum AlertType
    {
        
        /// <summary>
        /// The values are protocol codes, not a sequence: 211 to 220 are skipped, and casting an
        /// arbitrary int yields an unnamed value without error.
        /// </summary>
        SMLW_USERSPECIFY = 0,
        
        SMLW_DISPLAY = 100,
        
        SMLW_TWOWAY = 200,
        
        SMLW_SLOW = 201,
        
        SMLW_ONEWAYFROMCLIENT = 202,
        
        SMLW_REFRESHFROMCLIENT = 203,
        
        SMLW_ONEWAYFROMSERVER = 204,
        
        SMLW_REFRESHFROMSERVER = 205,
        
        SMLW_TWOWAY_SERVER = 206,
        
        SMLW_ONEWAYFROMCLIENT_BYSERVER = 207,
        
        SMLW_REFRESHFROMCLIENT_BYSERVER = 208,
        
        SMLW_ONEWAYFROMSERVER_BYSERVER = 209,
        
        SMLW_REFRESHFROMSERVER_BYSERVER = 210,
        
        SMLW_RESULTALERT = 221,
        
        SMLW_NEXTMESSAGE = 222,
    }

    [Guid("1C5140CE-B8DE-4DFD-BBA6-7B1808537578")]
    [ComImport()]
    [InterfaceType(ComInterfaceType.InterfaceIsDual)]
    [TypeLibType(TypeLibTypeFlags.FDual)]
    public interface ISLConnection
    {
        
        /// <summary>
        /// Marshalled as a bare IUnknown, so the interop layer checks no interface type on the
        /// stream object.
        /// </summary>
        void SetConnection([In, MarshalAs(UnmanagedType.IUnknown)] object pIDataStream);

        
        void RemoveConnection();

        /// <summary>
        /// All four results come back through out parameters; the strings arrive as BSTRs that the
        /// marshaller converts and frees.
        /// </summary>
        void GetServiceInfo([Out] [ComAliasName("CalleTro.SLConn_ServType")] out SLConn_ServType peServType, [Out] [ComAliasName("CalleTro.SLConn_ConnType")] out SLConn_ConnType peConnType, [Out] [MarshalAs(UnmanagedType.BStr)] out string pstrVersion, [Out] [MarshalAs(UnmanagedType.BStr)] out string pstrServInfo);

        void StartServerMode([In] [ComAliasName("CalleTro.SLConn_ServerType")] SLConn_ServerType eServerType, [In, MarshalAs(UnmanagedType.IUnknown)] object pIServer);

        
        void StopServerMode();
    }

    [Guid("B28A51CA-2E83-4DCA-8827-5D2EA232970E")]
    [ComImport()]
    [InterfaceType(ComInterfaceType.InterfaceIsDual)]
    [TypeLibType(TypeLibTypeFlags.FOleAutomation)]
    public interface ISMLDevInfo
    {
        /// <summary>
        /// The list arrives as a SAFEARRAY wrapped in System.Array, so callers must cast its
        /// elements.
        /// </summary>
        System.Array GetDevInfoList();

        short GetDevInfoCount();

        void ClearContent();

        /// <summary>
        /// Reports the new store's position through pnStoreIdx, the short index that the store
        /// insert and read methods take. bSharedMem marshals as a VARIANT_BOOL, and psaSyncTypes
        /// goes by ref as a SAFEARRAY, so the callee may replace it.
        /// </summary>
        void CreateDataStore([In] [MarshalAs(UnmanagedType.BStr)] string sSourceRef, [In] [MarshalAs(UnmanagedType.BStr)] string sDisplayName, [In] short nMaxGUIDSize, [In] [MarshalAs(UnmanagedType.BStr)] string sRXPREF_CTType, [In] [MarshalAs(UnmanagedType.BStr)] string sRXPREF_CTVer, [In] [MarshalAs(UnmanagedType.BStr)] string sTXPREF_CTType, [In] [MarshalAs(UnmanagedType.BStr)] string sTXPREF_CTVer, [In] bool bSharedMem, [In] int lMaxMem, [In] short nMaxID, [In] ref System.Array psaSyncTypes, out short pnStoreIdx);

        
        void InsertStore_RX([In] short nStoreIdx, [In] [MarshalAs(UnmanagedType.BStr)] string sCTType, [In] [MarshalAs(UnmanagedType.BStr)] string sCTVer);

        void InsertStore_TX([In] short nStoreIdx, [In] [MarshalAs(UnmanagedType.BStr)] string sCTType, [In] [MarshalAs(UnmanagedType.BStr)] string sCTVer);

        
        /// <summary>
        /// FHidden only hides the method from type library browsers; it stays callable here.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void InsertStore_SyncSupport([In] short nStoreIdx, [In] SMLSyncType SyncType);

        void ReadDataStore([In] short nStoreIdx, [Out] [MarshalAs(UnmanagedType.BStr)] out string psSourceRef, [Out] [MarshalAs(UnmanagedType.BStr)] out string psDisplayName, out short pnMaxGUIDSize, [Out] [MarshalAs(UnmanagedType.BStr)] out string psRXPREF_CTType, [Out] [MarshalAs(UnmanagedType.BStr)] out string psRXPREF_CTVer, [Out] [MarshalAs(UnmanagedType.BStr)] out string psTXPREF_CTType, [Out] [MarshalAs(UnmanagedType.BStr)] out string psTXPREF_CTVer, out bool pbSharedMem, out int plMaxMem, out short pnMaxID, out System.Array psaSyncTypes);

        short GetDataStoreCount();

        
        /// <summary>
        /// Gives the receive and transmit counts for one store, for iterating nRXIdx and nTXIdx in
        /// ReadStore_RX and ReadStore_TX.
        /// </summary>
        void GetDataStore_XCount([In] short nDSIndex, out short pnDS_RXCount, out short pnDS_TXCount);

        
        void ReadStore_RX([In] short nStoreIdx, [In] short nRXIdx, [Out] [MarshalAs(UnmanagedType.BStr)] out string psCTType, [Out] [MarshalAs(UnmanagedType.BStr)] out string psCTVer);

        
        void ReadStore_TX([In] short nStoreIdx, [In] short nTXIdx, [Out] [MarshalAs(UnmanagedType.BStr)] out string psCTType, [Out] [MarshalAs(UnmanagedType.BStr)] out string psCTVer);

        
        /// <summary>
        /// CTCap entries nest: CreateCTCap yields pnCTCapIdx, InsertCT_Property takes it and yields
        /// pnPropIdx, and InsertCT_Param and ReadCT_Param address a parameter by both.
        /// </summary>
        void CreateCTCap([In] [MarshalAs(UnmanagedType.BStr)] string sCTType, out short pnCTCapIdx);

        void InsertCT_Property([In] short nCTCapIdx, [In] [MarshalAs(UnmanagedType.BStr)] string sName, [In] [MarshalAs(UnmanagedType.BStr)] string sDName, [In] ref System.Array psaValenum, [In] [MarshalAs(UnmanagedType.BStr)] string sDataType, [In] int lSize, out short pnPropIdx);

        
        void InsertCT_Param([In] short nCTCapIdx, [In] short nPropIdx, [In] [MarshalAs(UnmanagedType.BStr)] string sName, [In] [MarshalAs(UnmanagedType.BStr)] string sDName, [In] ref System.Array psaValenum, [In] [MarshalAs(UnmanagedType.BStr)] string sDataType, [In] int lSize);

        
        short GetCTCapCount();

        
        void GetCTCap_PropCount([In] short nCTCapIndex, out short pnCTC_PropCount);

        
        void GetCTCap_ParamCount([In] short nCTCapIndex, [In] short nCTPropIndex, out short pnCTC_ParamCount);

        
        void ReadCTCap([In] short nCTCapIdx, [Out] [MarshalAs(UnmanagedType.BStr)] out string psCTType);

        void ReadCT_Property([In] short nCTCapIdx, [In] short nPropIdx, [Out] [MarshalAs(UnmanagedType.BStr)] out string psName, [Out] [MarshalAs(UnmanagedType.BStr)] out string psDName, out System.Array psaValenum, [Out] [MarshalAs(UnmanagedType.BStr)] out string psDataType, out int plSize);

        
        void ReadCT_Param([In] short nCTCapIdx, [In] short nPropIdx, [In] short nParamIdx, [Out] [MarshalAs(UnmanagedType.BStr)] out string psName, [Out] [MarshalAs(UnmanagedType.BStr)] out string psDName, out System.Array psaValenum, [Out] [MarshalAs(UnmanagedType.BStr)] out string psDataType, out int plSize);

        /// <summary>
        /// Unlike the store and CTCap creators, it returns no index; ReadExtension addresses
        /// extensions by position instead.
        /// </summary>
        void CreateExtension([In] [MarshalAs(UnmanagedType.BStr)] string sExtName, [In] ref System.Array psaExtValues);

        
        short GetExtensionCount();

        
        void ReadExtension([In] short nExtIdx, [Out] [MarshalAs(UnmanagedType.BStr)] out string psExtName, out System.Array psaExtValues);
    }

    [Guid("20E77271-A959-433B-AE3C-0E46FC00B2BB")]
    [ComImport()]
    [TypeLibType(TypeLibTypeFlags.FOleAutomation)]
    [InterfaceType(ComInterfaceType.InterfaceIsDual)]
    public interface ISMLInstance
    {

        /// <summary>
        /// The enum is passed by value as its underlying integer.
        /// </summary>
        void ClearContent([In] SMLWClearLevel ClearLevel);
    }
}
#pragma warning restore 1591
