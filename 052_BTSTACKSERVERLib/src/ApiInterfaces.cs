namespace BTSTACKSERVERLib
{
    using System.Runtime.InteropServices;

    // The classes' default interfaces, with the members and DispIds of their classes; the code
    // gives no Guid for them, nor for the coclass interfaces, which are plain interfaces here.
    public interface IBTDUNApi
    {
        [DispId(1)]
        void DUNCreateConnection(
                        [In] [MarshalAs(UnmanagedType.Struct)] object bda, 
                        [In] [MarshalAs(UnmanagedType.Struct)] object guid, 
                        [In] [MarshalAs(UnmanagedType.BStr)] string szServiceName, 
                        [In] int IsServer);
        
        [DispId(2)]
        void DUNRemoveConnection(
                        [In] int bServer, 
                        [In] short nComPort);
    }

    public interface BTDUNApi : IBTDUNApi, _IBTDUNApiEvents_Event
    {
    }

    public interface IBTFTPApi
    {
        [DispId(1)]
        void FTP_ClientOpen(
                        [In] [MarshalAs(UnmanagedType.Struct)] object addr, 
                        [In] [MarshalAs(UnmanagedType.Struct)] object guid, 
                        [In] [MarshalAs(UnmanagedType.BStr)] string szServiceName, 
                        out int pHandle);
        
        [DispId(2)]
        void FTP_ClientClose([In] int lHandle);
        
        [DispId(3)]
        void FTP_PutFile(
                        [In] int lHandle, 
                        [MarshalAs(UnmanagedType.BStr)] string szName);
        
        [DispId(4)]
        void FTP_GetFile(
                        [In] int lHandle, 
                        [In] [MarshalAs(UnmanagedType.BStr)] string szFile, 
                        [In] [MarshalAs(UnmanagedType.BStr)] string szLocal);
        
        [DispId(5)]
        void FTP_FolderListing([In] int lHandle);
        
        [DispId(6)]
        void FTP_ChangeFolder(
                        [In] int lHandle, 
                        [In] [MarshalAs(UnmanagedType.BStr)] string szFolder);
        
        [DispId(7)]
        void FTP_DeleteFile(
                        [In] int lHandle, 
                        [In] [MarshalAs(UnmanagedType.BStr)] string szFolder);
        
        [DispId(8)]
        void FTP_Abort([In] int lHandle);
        
        [DispId(9)]
        void FTP_Parent([In] int lHandle);
        
        [DispId(10)]
        void FTP_Root([In] int lHandle);
        
        [DispId(11)]
        void FTP_CreateEmpty(
                        [In] int lHandle, 
                        [In] [MarshalAs(UnmanagedType.BStr)] string szFile);
        
        [DispId(12)]
        void FTP_CreateFolder(
                        [In] int lHandle, 
                        [In] [MarshalAs(UnmanagedType.BStr)] string szFolder);
        
        [DispId(14)]
        void FTP_CreateServerConnection(
                        [In] [MarshalAs(UnmanagedType.Struct)] object guid);
        
        [DispId(15)]
        void FTP_RemoveServerConnection();
    }

    public interface BTFTPApi : IBTFTPApi, _IBTFTPApiEvents_Event
    {
    }

    public interface IBTFaxApi
    {
        [DispId(1)]
        void FAXCreateConnection(
                        [In] [MarshalAs(UnmanagedType.Struct)] object bda, 
                        [In] [MarshalAs(UnmanagedType.Struct)] object guid, 
                        [In] [MarshalAs(UnmanagedType.BStr)] string szServiceName, 
                        [In] int IsServer);
        
        [DispId(2)]
        void FAXRemoveConnection(
                        [In] int bServer, 
                        [In] short nComPort);
    }

    public interface BTFaxApi : IBTFaxApi, _IBTFaxApiEvents_Event
    {
    }

    public interface IBTGAPApi
    {
        [DispId(1)]
        void GAPBond(
                        [In] [MarshalAs(UnmanagedType.Struct)] object bda, 
                        [In] int pin_code_len, 
                        [In] [MarshalAs(UnmanagedType.Struct)] object pin_code, 
                        [In] int trusted_mask);
        
        [DispId(2)]
        void GAPStopInquiry();
        
        [DispId(3)]
        void GAPStartDiscovery(
                        [In] [MarshalAs(UnmanagedType.Struct)] object bda, 
                        [In] int force_new);
        
        [DispId(4)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object GAPGetAvailableServices(
                        [In] [MarshalAs(UnmanagedType.Struct)] object bda, 
                        [In] ref int p_list_size, 
                        [In] int max_size);
        
        [DispId(5)]
        void GAPStartServiceDiscovery(
                        [In] [MarshalAs(UnmanagedType.Struct)] object bda, 
                        [In] [MarshalAs(UnmanagedType.Struct)] object guid, 
                        [In] int force_new);
        
        [DispId(6)]
        void RegisterSink(
                        [MarshalAs(UnmanagedType.IDispatch)] [In] object lpDispatch);
        
        [DispId(7)]
        void GAPStartInquiry(int bEnableNoFiltersCB);
        
        [DispId(8)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object GAPGetLocalServices(
                        [In] ref int p_list_size, 
                        [In] int max_size);
        
        [DispId(9)]
        void UnregisterSink(
                        [MarshalAs(UnmanagedType.IDispatch)] [In] object lpDispatch);
        
        [DispId(10)]
        void GAPStartFilteredInquiry(
                        [In] int lFilterType, 
                        [In] int lDuration, 
                        [In] int lNumFilters, 
                        [In] [MarshalAs(UnmanagedType.Struct)] object filters);
        
        [DispId(11)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object GAPGetConnectionStats(
                        [In] [MarshalAs(UnmanagedType.Struct)] object bda, 
                        [In] [MarshalAs(UnmanagedType.Struct)] object guid, 
                        [In] [MarshalAs(UnmanagedType.BStr)] string serviceName, 
                        int bIsServer);
        
        [DispId(12)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object GAPGetActiveConnections(
                        [In] ref int plListSize, 
                        [In] int lMaxSize);
        
        [DispId(13)]
        void GAPGetServiceState(
                        [In] [Out] [MarshalAs(UnmanagedType.Struct)] ref object bda, 
                        [In] [MarshalAs(UnmanagedType.Struct)] object guid, 
                        [In] [MarshalAs(UnmanagedType.BStr)] string serviceName, 
                        out int plState, 
                        out int pulOpParam);
        
        [DispId(14)]
        void GAPGetApplicationState(
                        [In] [Out] [MarshalAs(UnmanagedType.Struct)] ref object bda, 
                        [In] [MarshalAs(UnmanagedType.Struct)] object guid, 
                        [In] [MarshalAs(UnmanagedType.BStr)] string serviceName, 
                        out int plState, 
                        out int pulOpParam);
        
        [DispId(15)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object GAPGetInquiredDevices(
                        out int plNumDevices, 
                        [In] int lMaxDevices);
    }

    public interface BTGAPApi : IBTGAPApi, _IBTGAPEvents_Event
    {
    }
}
