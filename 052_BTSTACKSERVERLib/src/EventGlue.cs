namespace BTSTACKSERVERLib
{
    using System.Runtime.InteropServices;
    using System.Threading;

    // The source interfaces: their Guids are the ones their event providers ask the connection
    // points for, their methods and parameters the sink helpers' own; the code gives no DispIds.
    [ComImport]
    [Guid("BB360341-57A7-4D99-86A8-970F40E30DED")]
    public interface _IBTDUNApiEvents
    {
        void StateChange(object dev, object serv, object ch, object a, short st, uint r);
    }

    [ComImport]
    [Guid("B248F0CD-EC04-42B7-BB5F-9A48761EA64F")]
    public interface _IBTFTPApiEvents
    {
        void OnCreate(int sessionID, string serverName, int serverChannel);

        void OnChangeFolder(int sessionID, int result, string folderName, int length);

        void OnFolderListing(int sessionID, object nextFolderEntry, int mask, int length);

        void OnProgress(int sessionID, short stage, string srcFile, int sizeExpected, int sizeCurrent, int length);

        void OnAbort(int sessionID, int response);

        void OnDelete(int sessionID, string objectName, int response);

        void OnGet(int sessionID, string objectName, int response);

        void OnPut(int sessionID, string objectName, int response);

        void OnClose(int sessionID, int response);

        void OnOpen(int sessionID, int response);
    }

    [ComImport]
    [Guid("631F4EC1-BBC3-11D4-A1FB-0090960218CB")]
    public interface _IBTFaxApiEvents
    {
        void StateChange(object DevObj, object PairedDevObj, object FaxObj, object HelperObj, short State, uint Reason);
    }

    [ComImport]
    [Guid("7FBB43FF-548E-4A6E-A445-15BCA291EC31")]
    public interface _IBTGAPEvents
    {
        void LocalServiceStateChange(object Local);

        void InquiryComplete(int numResponses, short Status);

        void DeviceFoundNoFilters(object Device, object Name, object COD, int Services);

        void DeviceLost(object Device);

        void DeviceFound(object Device, object Name, object COD, int Services);

        void DiscoveryEvent(object Device, short Type, int Services);
    }

    [ComImport]
    [Guid("AF4AE518-AC6D-45CA-BC26-AEF13692CDCF")]
    public interface _IBTGNWApiEvents
    {
        void StateChange(object Device, object Workgroup, object Port, object Publisher, uint NewBNEPState);
    }

    [ComImport]
    [Guid("FDCBFB46-3C33-4E59-B2A8-BB3F1757365A")]
    public interface _IBTHAGApiEvents
    {
        void ConnectRequest(object srv, object addr, object cls);

        void StateChange(object srv, object addr, object cls, int Type, int reason);
    }

    [ComImport]
    [Guid("52BC8164-14DB-47EF-A8E5-3F48D2F2CB7B")]
    public interface _IBTHSPApiEvents
    {
        void ConnectRequest(object srv, object addr, object cls);

        void StateChange(object srv, object addr, object cls, int Type, int reason);
    }

    [ComImport]
    [Guid("811B402D-5FCA-4AD1-8CE3-AF0F577E549E")]
    public interface _IBTHidApiEvents
    {
        void StateChanged(object Device, int BdevHandle, int newState);
    }

    [ComImport]
    [Guid("C6BF0722-0CF0-4CAD-A9F2-178BE3ECA974")]
    public interface _IBTLAPApiEvents
    {
        void StateChange(object dev, object serv, object ch, object a, short st, uint r);
    }

    [ComImport]
    [Guid("5905CA92-5E87-11D4-98EC-006008BF430C")]
    public interface _IBTMApiEvents
    {
        void DeviceStatus(int mediaType, int status);

        void ConfigurationReset();

        void DeviceReset(int mediaType);
    }

    [ComImport]
    [Guid("4E0DA662-800B-11D4-9A09-0001024873AA")]
    public interface _IBTOPPApiEvents
    {
        void OnAbort(int lSessionId, int lEventCode);

        void OnProgress(int lSessionId, object pOPPOPObject, int lEventCode, string bstrInFilePath, int lLocalFileSize, int lTransferredFileSize, int lSessionDirection);

        void OnExchange(int lSessionId, object pOPPOPObject, int lEventCode, string sFilePath, int lSessionDirection);

        void OnPush(int lSessionId, object pOPPOPObject, int lEventCode, string sFilePath, int lSessionDirection);

        void OnPull(int lSessionId, object pOPPOPObject, int lEventCode, string sFilePath, int lSessionDirection);
    }

    [ComImport]
    [Guid("23423D81-C492-11D4-9185-0080BD080808")]
    public interface _IBTOPPDataCallbackEvents
    {
        void OnDataRequest(int lEvent, object pOPPObject, string pszFolder, int dwPathFlags);
    }

    [ComImport]
    [Guid("EEBA1324-B56A-4A38-9820-06ED1A2A47D3")]
    public interface _IBTSPPApiEvents
    {
        void StateChange(object Device, object Port, object PreState, object PostState, short Status, int cd);
    }

    [ComImport]
    [Guid("E313EAEB-CB42-4C24-82BC-460F5E13208B")]
    public interface _IBTSYNCApiEvents
    {
        void OnAbort(int Reason);

        void OnProgress(object packet, int Read, int Written, int Total, int Direction);

        void OnSynchronize(object packet, int Type);
    }

    [ComImport]
    [Guid("A7ABCF2E-9E17-46A4-BD24-A8523C9A0123")]
    public interface _IBTSYNCDataCallbackEvents
    {
        void OnDataRequest(int ID, object packet, string devaddr, int Size);
    }

    [ComImport]
    [Guid("20B3FF80-A91D-11D4-A1FB-0080BD080808")]
    public interface _IBTSecurityCallbackEvents
    {
        void BTSync0VcfEventCallback(object Dev, object Ctxt, object pIBTSyncAgent, int status, string bstrPhyAddr);

        void BTSyncConflictEventCallback(object Dev, object Ctxt, object pIBTSyncAgent, int status, string bstrPhyAddr, int local, int remote);

        void BTSyncServerEventCallback(int nEvent, object Dev, object Ctxt, object SyncAgent, uint TotalSize, string Path);

        void BTFTPServerEventCallback(int nEvent, object Dev, object Ctxt, object pIBTFTPAgent, uint TotalSize, string Path);

        void BTOPPServerEventCallback(int nEvent, object Dev, object Ctxt, object pIBTOPPAgent, uint TotalSize, string Path);

        void BTLinkKeyNotification(object Dev, object Ctxt, object PhyAddr, object LinkKey);

        void BTAuthenticationComplete(object Dev, object Ctxt, object PhyAddr, int Status);

        void BTAuthorizeRequest(object Dev, object Ctxt, object PhyAddr, int Service, string Name);

        void BTPINCodeRequest(object Dev, object Ctxt, object PhyAddr, string Name);
    }

    [ComImport]
    [Guid("0912ED21-09BA-11D5-A1FB-0090960218CB")]
    public interface _IBTTraceControlEvents
    {

    }

    // The delegates the sink helpers call, with the sink helpers' parameters.
    public delegate void _IBTDUNApiEvents_StateChangeEventHandler(object dev, object serv, object ch, object a, short st, uint r);

    public delegate void _IBTFTPApiEvents_OnCreateEventHandler(int sessionID, string serverName, int serverChannel);

    public delegate void _IBTFTPApiEvents_OnChangeFolderEventHandler(int sessionID, int result, string folderName, int length);

    public delegate void _IBTFTPApiEvents_OnFolderListingEventHandler(int sessionID, object nextFolderEntry, int mask, int length);

    public delegate void _IBTFTPApiEvents_OnProgressEventHandler(int sessionID, short stage, string srcFile, int sizeExpected, int sizeCurrent, int length);

    public delegate void _IBTFTPApiEvents_OnAbortEventHandler(int sessionID, int response);

    public delegate void _IBTFTPApiEvents_OnDeleteEventHandler(int sessionID, string objectName, int response);

    public delegate void _IBTFTPApiEvents_OnGetEventHandler(int sessionID, string objectName, int response);

    public delegate void _IBTFTPApiEvents_OnPutEventHandler(int sessionID, string objectName, int response);

    public delegate void _IBTFTPApiEvents_OnCloseEventHandler(int sessionID, int response);

    public delegate void _IBTFTPApiEvents_OnOpenEventHandler(int sessionID, int response);

    public delegate void _IBTFaxApiEvents_StateChangeEventHandler(object DevObj, object PairedDevObj, object FaxObj, object HelperObj, short State, uint Reason);

    public delegate void _IBTGAPEvents_LocalServiceStateChangeEventHandler(object Local);

    public delegate void _IBTGAPEvents_InquiryCompleteEventHandler(int numResponses, short Status);

    public delegate void _IBTGAPEvents_DeviceFoundNoFiltersEventHandler(object Device, object Name, object COD, int Services);

    public delegate void _IBTGAPEvents_DeviceLostEventHandler(object Device);

    public delegate void _IBTGAPEvents_DeviceFoundEventHandler(object Device, object Name, object COD, int Services);

    public delegate void _IBTGAPEvents_DiscoveryEventEventHandler(object Device, short Type, int Services);

    public delegate void _IBTGNWApiEvents_StateChangeEventHandler(object Device, object Workgroup, object Port, object Publisher, uint NewBNEPState);

    public delegate void _IBTHAGApiEvents_ConnectRequestEventHandler(object srv, object addr, object cls);

    public delegate void _IBTHAGApiEvents_StateChangeEventHandler(object srv, object addr, object cls, int Type, int reason);

    public delegate void _IBTHSPApiEvents_ConnectRequestEventHandler(object srv, object addr, object cls);

    public delegate void _IBTHSPApiEvents_StateChangeEventHandler(object srv, object addr, object cls, int Type, int reason);

    public delegate void _IBTHidApiEvents_StateChangedEventHandler(object Device, int BdevHandle, int newState);

    public delegate void _IBTLAPApiEvents_StateChangeEventHandler(object dev, object serv, object ch, object a, short st, uint r);

    public delegate void _IBTMApiEvents_DeviceStatusEventHandler(int mediaType, int status);

    public delegate void _IBTMApiEvents_ConfigurationResetEventHandler();

    public delegate void _IBTMApiEvents_DeviceResetEventHandler(int mediaType);

    public delegate void _IBTOPPApiEvents_OnAbortEventHandler(int lSessionId, int lEventCode);

    public delegate void _IBTOPPApiEvents_OnProgressEventHandler(int lSessionId, object pOPPOPObject, int lEventCode, string bstrInFilePath, int lLocalFileSize, int lTransferredFileSize, int lSessionDirection);

    public delegate void _IBTOPPApiEvents_OnExchangeEventHandler(int lSessionId, object pOPPOPObject, int lEventCode, string sFilePath, int lSessionDirection);

    public delegate void _IBTOPPApiEvents_OnPushEventHandler(int lSessionId, object pOPPOPObject, int lEventCode, string sFilePath, int lSessionDirection);

    public delegate void _IBTOPPApiEvents_OnPullEventHandler(int lSessionId, object pOPPOPObject, int lEventCode, string sFilePath, int lSessionDirection);

    public delegate void _IBTOPPDataCallbackEvents_OnDataRequestEventHandler(int lEvent, object pOPPObject, string pszFolder, int dwPathFlags);

    public delegate void _IBTSPPApiEvents_StateChangeEventHandler(object Device, object Port, object PreState, object PostState, short Status, int cd);

    public delegate void _IBTSYNCApiEvents_OnAbortEventHandler(int Reason);

    public delegate void _IBTSYNCApiEvents_OnProgressEventHandler(object packet, int Read, int Written, int Total, int Direction);

    public delegate void _IBTSYNCApiEvents_OnSynchronizeEventHandler(object packet, int Type);

    public delegate void _IBTSYNCDataCallbackEvents_OnDataRequestEventHandler(int ID, object packet, string devaddr, int Size);

    public delegate void _IBTSecurityCallbackEvents_BTSync0VcfEventCallbackEventHandler(object Dev, object Ctxt, object pIBTSyncAgent, int status, string bstrPhyAddr);

    public delegate void _IBTSecurityCallbackEvents_BTSyncConflictEventCallbackEventHandler(object Dev, object Ctxt, object pIBTSyncAgent, int status, string bstrPhyAddr, int local, int remote);

    public delegate void _IBTSecurityCallbackEvents_BTSyncServerEventCallbackEventHandler(int nEvent, object Dev, object Ctxt, object SyncAgent, uint TotalSize, string Path);

    public delegate void _IBTSecurityCallbackEvents_BTFTPServerEventCallbackEventHandler(int nEvent, object Dev, object Ctxt, object pIBTFTPAgent, uint TotalSize, string Path);

    public delegate void _IBTSecurityCallbackEvents_BTOPPServerEventCallbackEventHandler(int nEvent, object Dev, object Ctxt, object pIBTOPPAgent, uint TotalSize, string Path);

    public delegate void _IBTSecurityCallbackEvents_BTLinkKeyNotificationEventHandler(object Dev, object Ctxt, object PhyAddr, object LinkKey);

    public delegate void _IBTSecurityCallbackEvents_BTAuthenticationCompleteEventHandler(object Dev, object Ctxt, object PhyAddr, int Status);

    public delegate void _IBTSecurityCallbackEvents_BTAuthorizeRequestEventHandler(object Dev, object Ctxt, object PhyAddr, int Service, string Name);

    public delegate void _IBTSecurityCallbackEvents_BTPINCodeRequestEventHandler(object Dev, object Ctxt, object PhyAddr, string Name);

    [ComEventInterface(typeof(_IBTDUNApiEvents), typeof(_IBTDUNApiEvents_EventProvider))]
    [ComVisible(false)]
    public interface _IBTDUNApiEvents_Event
    {
        event _IBTDUNApiEvents_StateChangeEventHandler StateChange;
    }

    [ComEventInterface(typeof(_IBTFTPApiEvents), typeof(_IBTFTPApiEvents_EventProvider))]
    [ComVisible(false)]
    public interface _IBTFTPApiEvents_Event
    {
        event _IBTFTPApiEvents_OnCreateEventHandler OnCreate;

        event _IBTFTPApiEvents_OnChangeFolderEventHandler OnChangeFolder;

        event _IBTFTPApiEvents_OnFolderListingEventHandler OnFolderListing;

        event _IBTFTPApiEvents_OnProgressEventHandler OnProgress;

        event _IBTFTPApiEvents_OnAbortEventHandler OnAbort;

        event _IBTFTPApiEvents_OnDeleteEventHandler OnDelete;

        event _IBTFTPApiEvents_OnGetEventHandler OnGet;

        event _IBTFTPApiEvents_OnPutEventHandler OnPut;

        event _IBTFTPApiEvents_OnCloseEventHandler OnClose;

        event _IBTFTPApiEvents_OnOpenEventHandler OnOpen;
    }

    [ComEventInterface(typeof(_IBTFaxApiEvents), typeof(_IBTFaxApiEvents_EventProvider))]
    [ComVisible(false)]
    public interface _IBTFaxApiEvents_Event
    {
        event _IBTFaxApiEvents_StateChangeEventHandler StateChange;
    }

    [ComEventInterface(typeof(_IBTGAPEvents), typeof(_IBTGAPEvents_EventProvider))]
    [ComVisible(false)]
    public interface _IBTGAPEvents_Event
    {
        event _IBTGAPEvents_LocalServiceStateChangeEventHandler LocalServiceStateChange;

        event _IBTGAPEvents_InquiryCompleteEventHandler InquiryComplete;

        event _IBTGAPEvents_DeviceFoundNoFiltersEventHandler DeviceFoundNoFilters;

        event _IBTGAPEvents_DeviceLostEventHandler DeviceLost;

        event _IBTGAPEvents_DeviceFoundEventHandler DeviceFound;

        event _IBTGAPEvents_DiscoveryEventEventHandler DiscoveryEvent;
    }

    [ComEventInterface(typeof(_IBTGNWApiEvents), typeof(_IBTGNWApiEvents_EventProvider))]
    [ComVisible(false)]
    public interface _IBTGNWApiEvents_Event
    {
        event _IBTGNWApiEvents_StateChangeEventHandler StateChange;
    }

    [ComEventInterface(typeof(_IBTHAGApiEvents), typeof(_IBTHAGApiEvents_EventProvider))]
    [ComVisible(false)]
    public interface _IBTHAGApiEvents_Event
    {
        event _IBTHAGApiEvents_ConnectRequestEventHandler ConnectRequest;

        event _IBTHAGApiEvents_StateChangeEventHandler StateChange;
    }

    [ComEventInterface(typeof(_IBTHSPApiEvents), typeof(_IBTHSPApiEvents_EventProvider))]
    [ComVisible(false)]
    public interface _IBTHSPApiEvents_Event
    {
        event _IBTHSPApiEvents_ConnectRequestEventHandler ConnectRequest;

        event _IBTHSPApiEvents_StateChangeEventHandler StateChange;
    }

    [ComEventInterface(typeof(_IBTHidApiEvents), typeof(_IBTHidApiEvents_EventProvider))]
    [ComVisible(false)]
    public interface _IBTHidApiEvents_Event
    {
        event _IBTHidApiEvents_StateChangedEventHandler StateChanged;
    }

    [ComEventInterface(typeof(_IBTLAPApiEvents), typeof(_IBTLAPApiEvents_EventProvider))]
    [ComVisible(false)]
    public interface _IBTLAPApiEvents_Event
    {
        event _IBTLAPApiEvents_StateChangeEventHandler StateChange;
    }

    [ComEventInterface(typeof(_IBTMApiEvents), typeof(_IBTMApiEvents_EventProvider))]
    [ComVisible(false)]
    public interface _IBTMApiEvents_Event
    {
        event _IBTMApiEvents_DeviceStatusEventHandler DeviceStatus;

        event _IBTMApiEvents_ConfigurationResetEventHandler ConfigurationReset;

        event _IBTMApiEvents_DeviceResetEventHandler DeviceReset;
    }

    [ComEventInterface(typeof(_IBTOPPApiEvents), typeof(_IBTOPPApiEvents_EventProvider))]
    [ComVisible(false)]
    public interface _IBTOPPApiEvents_Event
    {
        event _IBTOPPApiEvents_OnAbortEventHandler OnAbort;

        event _IBTOPPApiEvents_OnProgressEventHandler OnProgress;

        event _IBTOPPApiEvents_OnExchangeEventHandler OnExchange;

        event _IBTOPPApiEvents_OnPushEventHandler OnPush;

        event _IBTOPPApiEvents_OnPullEventHandler OnPull;
    }

    [ComEventInterface(typeof(_IBTOPPDataCallbackEvents), typeof(_IBTOPPDataCallbackEvents_EventProvider))]
    [ComVisible(false)]
    public interface _IBTOPPDataCallbackEvents_Event
    {
        event _IBTOPPDataCallbackEvents_OnDataRequestEventHandler OnDataRequest;
    }

    [ComEventInterface(typeof(_IBTSPPApiEvents), typeof(_IBTSPPApiEvents_EventProvider))]
    [ComVisible(false)]
    public interface _IBTSPPApiEvents_Event
    {
        event _IBTSPPApiEvents_StateChangeEventHandler StateChange;
    }

    [ComEventInterface(typeof(_IBTSYNCApiEvents), typeof(_IBTSYNCApiEvents_EventProvider))]
    [ComVisible(false)]
    public interface _IBTSYNCApiEvents_Event
    {
        event _IBTSYNCApiEvents_OnAbortEventHandler OnAbort;

        event _IBTSYNCApiEvents_OnProgressEventHandler OnProgress;

        event _IBTSYNCApiEvents_OnSynchronizeEventHandler OnSynchronize;
    }

    [ComEventInterface(typeof(_IBTSYNCDataCallbackEvents), typeof(_IBTSYNCDataCallbackEvents_EventProvider))]
    [ComVisible(false)]
    public interface _IBTSYNCDataCallbackEvents_Event
    {
        event _IBTSYNCDataCallbackEvents_OnDataRequestEventHandler OnDataRequest;
    }

    [ComEventInterface(typeof(_IBTSecurityCallbackEvents), typeof(_IBTSecurityCallbackEvents_EventProvider))]
    [ComVisible(false)]
    public interface _IBTSecurityCallbackEvents_Event
    {
        event _IBTSecurityCallbackEvents_BTSync0VcfEventCallbackEventHandler BTSync0VcfEventCallback;

        event _IBTSecurityCallbackEvents_BTSyncConflictEventCallbackEventHandler BTSyncConflictEventCallback;

        event _IBTSecurityCallbackEvents_BTSyncServerEventCallbackEventHandler BTSyncServerEventCallback;

        event _IBTSecurityCallbackEvents_BTFTPServerEventCallbackEventHandler BTFTPServerEventCallback;

        event _IBTSecurityCallbackEvents_BTOPPServerEventCallbackEventHandler BTOPPServerEventCallback;

        event _IBTSecurityCallbackEvents_BTLinkKeyNotificationEventHandler BTLinkKeyNotification;

        event _IBTSecurityCallbackEvents_BTAuthenticationCompleteEventHandler BTAuthenticationComplete;

        event _IBTSecurityCallbackEvents_BTAuthorizeRequestEventHandler BTAuthorizeRequest;

        event _IBTSecurityCallbackEvents_BTPINCodeRequestEventHandler BTPINCodeRequest;
    }

    [ComEventInterface(typeof(_IBTTraceControlEvents), typeof(_IBTTraceControlEvents_EventProvider))]
    [ComVisible(false)]
    public interface _IBTTraceControlEvents_Event
    {
    }

    // The events the classes raise through their source interfaces, bound by the runtime.
    public partial class BTDUNApiClass
    {
        public virtual extern event _IBTDUNApiEvents_StateChangeEventHandler StateChange;
    }

    public partial class BTFTPApiClass
    {
        public virtual extern event _IBTFTPApiEvents_OnCreateEventHandler OnCreate;

        public virtual extern event _IBTFTPApiEvents_OnChangeFolderEventHandler OnChangeFolder;

        public virtual extern event _IBTFTPApiEvents_OnFolderListingEventHandler OnFolderListing;

        public virtual extern event _IBTFTPApiEvents_OnProgressEventHandler OnProgress;

        public virtual extern event _IBTFTPApiEvents_OnAbortEventHandler OnAbort;

        public virtual extern event _IBTFTPApiEvents_OnDeleteEventHandler OnDelete;

        public virtual extern event _IBTFTPApiEvents_OnGetEventHandler OnGet;

        public virtual extern event _IBTFTPApiEvents_OnPutEventHandler OnPut;

        public virtual extern event _IBTFTPApiEvents_OnCloseEventHandler OnClose;

        public virtual extern event _IBTFTPApiEvents_OnOpenEventHandler OnOpen;
    }

    public partial class BTFaxApiClass
    {
        public virtual extern event _IBTFaxApiEvents_StateChangeEventHandler StateChange;
    }

    public partial class BTGAPApiClass
    {
        public virtual extern event _IBTGAPEvents_LocalServiceStateChangeEventHandler LocalServiceStateChange;

        public virtual extern event _IBTGAPEvents_InquiryCompleteEventHandler InquiryComplete;

        public virtual extern event _IBTGAPEvents_DeviceFoundNoFiltersEventHandler DeviceFoundNoFilters;

        public virtual extern event _IBTGAPEvents_DeviceLostEventHandler DeviceLost;

        public virtual extern event _IBTGAPEvents_DeviceFoundEventHandler DeviceFound;

        public virtual extern event _IBTGAPEvents_DiscoveryEventEventHandler DiscoveryEvent;
    }

    internal sealed partial class _IBTDUNApiEvents_EventProvider
    {
        event _IBTDUNApiEvents_StateChangeEventHandler _IBTDUNApiEvents_Event.StateChange
        {
            add { this.add_StateChange(value); }
            remove { this.remove_StateChange(value); }
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_IBTDUNApiEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (System.Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    internal sealed partial class _IBTFTPApiEvents_EventProvider
    {
        event _IBTFTPApiEvents_OnCreateEventHandler _IBTFTPApiEvents_Event.OnCreate
        {
            add { this.add_OnCreate(value); }
            remove { this.remove_OnCreate(value); }
        }

        event _IBTFTPApiEvents_OnChangeFolderEventHandler _IBTFTPApiEvents_Event.OnChangeFolder
        {
            add { this.add_OnChangeFolder(value); }
            remove { this.remove_OnChangeFolder(value); }
        }

        event _IBTFTPApiEvents_OnFolderListingEventHandler _IBTFTPApiEvents_Event.OnFolderListing
        {
            add { this.add_OnFolderListing(value); }
            remove { this.remove_OnFolderListing(value); }
        }

        event _IBTFTPApiEvents_OnProgressEventHandler _IBTFTPApiEvents_Event.OnProgress
        {
            add { this.add_OnProgress(value); }
            remove { this.remove_OnProgress(value); }
        }

        event _IBTFTPApiEvents_OnAbortEventHandler _IBTFTPApiEvents_Event.OnAbort
        {
            add { this.add_OnAbort(value); }
            remove { this.remove_OnAbort(value); }
        }

        event _IBTFTPApiEvents_OnDeleteEventHandler _IBTFTPApiEvents_Event.OnDelete
        {
            add { this.add_OnDelete(value); }
            remove { this.remove_OnDelete(value); }
        }

        event _IBTFTPApiEvents_OnGetEventHandler _IBTFTPApiEvents_Event.OnGet
        {
            add { this.add_OnGet(value); }
            remove { this.remove_OnGet(value); }
        }

        event _IBTFTPApiEvents_OnPutEventHandler _IBTFTPApiEvents_Event.OnPut
        {
            add { this.add_OnPut(value); }
            remove { this.remove_OnPut(value); }
        }

        event _IBTFTPApiEvents_OnCloseEventHandler _IBTFTPApiEvents_Event.OnClose
        {
            add { this.add_OnClose(value); }
            remove { this.remove_OnClose(value); }
        }

        event _IBTFTPApiEvents_OnOpenEventHandler _IBTFTPApiEvents_Event.OnOpen
        {
            add { this.add_OnOpen(value); }
            remove { this.remove_OnOpen(value); }
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_IBTFTPApiEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (System.Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    internal sealed partial class _IBTFaxApiEvents_EventProvider
    {
        event _IBTFaxApiEvents_StateChangeEventHandler _IBTFaxApiEvents_Event.StateChange
        {
            add { this.add_StateChange(value); }
            remove { this.remove_StateChange(value); }
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_IBTFaxApiEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (System.Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    internal sealed partial class _IBTGAPEvents_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_IBTGAPEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (System.Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    internal sealed partial class _IBTGNWApiEvents_EventProvider
    {
        event _IBTGNWApiEvents_StateChangeEventHandler _IBTGNWApiEvents_Event.StateChange
        {
            add { this.add_StateChange(value); }
            remove { this.remove_StateChange(value); }
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_IBTGNWApiEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (System.Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    internal sealed partial class _IBTHAGApiEvents_EventProvider
    {
        event _IBTHAGApiEvents_ConnectRequestEventHandler _IBTHAGApiEvents_Event.ConnectRequest
        {
            add { this.add_ConnectRequest(value); }
            remove { this.remove_ConnectRequest(value); }
        }

        event _IBTHAGApiEvents_StateChangeEventHandler _IBTHAGApiEvents_Event.StateChange
        {
            add { this.add_StateChange(value); }
            remove { this.remove_StateChange(value); }
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_IBTHAGApiEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (System.Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    internal sealed partial class _IBTHSPApiEvents_EventProvider
    {
        event _IBTHSPApiEvents_ConnectRequestEventHandler _IBTHSPApiEvents_Event.ConnectRequest
        {
            add { this.add_ConnectRequest(value); }
            remove { this.remove_ConnectRequest(value); }
        }

        event _IBTHSPApiEvents_StateChangeEventHandler _IBTHSPApiEvents_Event.StateChange
        {
            add { this.add_StateChange(value); }
            remove { this.remove_StateChange(value); }
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_IBTHSPApiEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (System.Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    internal sealed partial class _IBTHidApiEvents_EventProvider
    {
        event _IBTHidApiEvents_StateChangedEventHandler _IBTHidApiEvents_Event.StateChanged
        {
            add { this.add_StateChanged(value); }
            remove { this.remove_StateChanged(value); }
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_IBTHidApiEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (System.Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    internal sealed partial class _IBTLAPApiEvents_EventProvider
    {
        event _IBTLAPApiEvents_StateChangeEventHandler _IBTLAPApiEvents_Event.StateChange
        {
            add { this.add_StateChange(value); }
            remove { this.remove_StateChange(value); }
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_IBTLAPApiEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (System.Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    internal sealed partial class _IBTMApiEvents_EventProvider
    {
        event _IBTMApiEvents_DeviceStatusEventHandler _IBTMApiEvents_Event.DeviceStatus
        {
            add { this.add_DeviceStatus(value); }
            remove { this.remove_DeviceStatus(value); }
        }

        event _IBTMApiEvents_ConfigurationResetEventHandler _IBTMApiEvents_Event.ConfigurationReset
        {
            add { this.add_ConfigurationReset(value); }
            remove { this.remove_ConfigurationReset(value); }
        }

        event _IBTMApiEvents_DeviceResetEventHandler _IBTMApiEvents_Event.DeviceReset
        {
            add { this.add_DeviceReset(value); }
            remove { this.remove_DeviceReset(value); }
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_IBTMApiEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (System.Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    internal sealed partial class _IBTOPPApiEvents_EventProvider
    {
        event _IBTOPPApiEvents_OnAbortEventHandler _IBTOPPApiEvents_Event.OnAbort
        {
            add { this.add_OnAbort(value); }
            remove { this.remove_OnAbort(value); }
        }

        event _IBTOPPApiEvents_OnProgressEventHandler _IBTOPPApiEvents_Event.OnProgress
        {
            add { this.add_OnProgress(value); }
            remove { this.remove_OnProgress(value); }
        }

        event _IBTOPPApiEvents_OnExchangeEventHandler _IBTOPPApiEvents_Event.OnExchange
        {
            add { this.add_OnExchange(value); }
            remove { this.remove_OnExchange(value); }
        }

        event _IBTOPPApiEvents_OnPushEventHandler _IBTOPPApiEvents_Event.OnPush
        {
            add { this.add_OnPush(value); }
            remove { this.remove_OnPush(value); }
        }

        event _IBTOPPApiEvents_OnPullEventHandler _IBTOPPApiEvents_Event.OnPull
        {
            add { this.add_OnPull(value); }
            remove { this.remove_OnPull(value); }
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_IBTOPPApiEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (System.Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    internal sealed partial class _IBTOPPDataCallbackEvents_EventProvider
    {
        event _IBTOPPDataCallbackEvents_OnDataRequestEventHandler _IBTOPPDataCallbackEvents_Event.OnDataRequest
        {
            add { this.add_OnDataRequest(value); }
            remove { this.remove_OnDataRequest(value); }
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_IBTOPPDataCallbackEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (System.Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    internal sealed partial class _IBTSPPApiEvents_EventProvider
    {
        event _IBTSPPApiEvents_StateChangeEventHandler _IBTSPPApiEvents_Event.StateChange
        {
            add { this.add_StateChange(value); }
            remove { this.remove_StateChange(value); }
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_IBTSPPApiEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (System.Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    internal sealed partial class _IBTSYNCApiEvents_EventProvider
    {
        event _IBTSYNCApiEvents_OnAbortEventHandler _IBTSYNCApiEvents_Event.OnAbort
        {
            add { this.add_OnAbort(value); }
            remove { this.remove_OnAbort(value); }
        }

        event _IBTSYNCApiEvents_OnProgressEventHandler _IBTSYNCApiEvents_Event.OnProgress
        {
            add { this.add_OnProgress(value); }
            remove { this.remove_OnProgress(value); }
        }

        event _IBTSYNCApiEvents_OnSynchronizeEventHandler _IBTSYNCApiEvents_Event.OnSynchronize
        {
            add { this.add_OnSynchronize(value); }
            remove { this.remove_OnSynchronize(value); }
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_IBTSYNCApiEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (System.Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    internal sealed partial class _IBTSYNCDataCallbackEvents_EventProvider
    {
        event _IBTSYNCDataCallbackEvents_OnDataRequestEventHandler _IBTSYNCDataCallbackEvents_Event.OnDataRequest
        {
            add { this.add_OnDataRequest(value); }
            remove { this.remove_OnDataRequest(value); }
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_IBTSYNCDataCallbackEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (System.Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    internal sealed partial class _IBTSecurityCallbackEvents_EventProvider
    {
        event _IBTSecurityCallbackEvents_BTSync0VcfEventCallbackEventHandler _IBTSecurityCallbackEvents_Event.BTSync0VcfEventCallback
        {
            add { this.add_BTSync0VcfEventCallback(value); }
            remove { this.remove_BTSync0VcfEventCallback(value); }
        }

        event _IBTSecurityCallbackEvents_BTSyncConflictEventCallbackEventHandler _IBTSecurityCallbackEvents_Event.BTSyncConflictEventCallback
        {
            add { this.add_BTSyncConflictEventCallback(value); }
            remove { this.remove_BTSyncConflictEventCallback(value); }
        }

        event _IBTSecurityCallbackEvents_BTSyncServerEventCallbackEventHandler _IBTSecurityCallbackEvents_Event.BTSyncServerEventCallback
        {
            add { this.add_BTSyncServerEventCallback(value); }
            remove { this.remove_BTSyncServerEventCallback(value); }
        }

        event _IBTSecurityCallbackEvents_BTFTPServerEventCallbackEventHandler _IBTSecurityCallbackEvents_Event.BTFTPServerEventCallback
        {
            add { this.add_BTFTPServerEventCallback(value); }
            remove { this.remove_BTFTPServerEventCallback(value); }
        }

        event _IBTSecurityCallbackEvents_BTOPPServerEventCallbackEventHandler _IBTSecurityCallbackEvents_Event.BTOPPServerEventCallback
        {
            add { this.add_BTOPPServerEventCallback(value); }
            remove { this.remove_BTOPPServerEventCallback(value); }
        }

        event _IBTSecurityCallbackEvents_BTLinkKeyNotificationEventHandler _IBTSecurityCallbackEvents_Event.BTLinkKeyNotification
        {
            add { this.add_BTLinkKeyNotification(value); }
            remove { this.remove_BTLinkKeyNotification(value); }
        }

        event _IBTSecurityCallbackEvents_BTAuthenticationCompleteEventHandler _IBTSecurityCallbackEvents_Event.BTAuthenticationComplete
        {
            add { this.add_BTAuthenticationComplete(value); }
            remove { this.remove_BTAuthenticationComplete(value); }
        }

        event _IBTSecurityCallbackEvents_BTAuthorizeRequestEventHandler _IBTSecurityCallbackEvents_Event.BTAuthorizeRequest
        {
            add { this.add_BTAuthorizeRequest(value); }
            remove { this.remove_BTAuthorizeRequest(value); }
        }

        event _IBTSecurityCallbackEvents_BTPINCodeRequestEventHandler _IBTSecurityCallbackEvents_Event.BTPINCodeRequest
        {
            add { this.add_BTPINCodeRequest(value); }
            remove { this.remove_BTPINCodeRequest(value); }
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_IBTSecurityCallbackEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (System.Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    internal sealed partial class _IBTTraceControlEvents_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_IBTTraceControlEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (System.Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }
}
