namespace RDCCLIENTHOSTLib
{
    using System.Runtime.InteropServices;

    // The coclass's default interface and its test extension: the code gives no Guid for either,
    // and the coclass's extern members are the default interface's.
    public interface ISAFRemoteDesktopClient
    {
        void ConnectToServer(string expertBlob);

        void ConnectRemoteDesktop();

        void DisconnectRemoteDesktop();

        void DisconnectFromServer();

        string CreateListenEndpoint(int port);

        void StartListen(int timeout);

        void AcceptListenConnection(string expertBlob);

        void StopListen();
    }

    public interface ISAFRemoteDesktopTestExtension
    {
    }

    [CoClass(typeof(TSRDPRemoteDesktopClientClass))]
    public interface TSRDPRemoteDesktopClient : ISAFRemoteDesktopClient, _ISAFRemoteDesktopClientEvents_Event
    {
    }

    // The coclass's events, raised through _ISAFRemoteDesktopClientEvents.
    public partial class TSRDPRemoteDesktopClientClass
    {
        public virtual extern event _ISAFRemoteDesktopClientEvents_ConnectedEventHandler Connected;

        public virtual extern event _ISAFRemoteDesktopClientEvents_DisconnectedEventHandler Disconnected;

        public virtual extern event _ISAFRemoteDesktopClientEvents_RemoteControlRequestCompleteEventHandler RemoteControlRequestComplete;

        public virtual extern event _ISAFRemoteDesktopClientEvents_ListenConnectEventHandler ListenConnect;

        public virtual extern event _ISAFRemoteDesktopClientEvents_BeginConnectEventHandler BeginConnect;
    }

    [ClassInterface(ClassInterfaceType.None)]
    public sealed class _ISAFRemoteDesktopClientEvents_SinkHelper : _ISAFRemoteDesktopClientEvents
    {
        public int m_dwCookie;
        public _ISAFRemoteDesktopClientEvents_BeginConnectEventHandler m_BeginConnectDelegate;
        public _ISAFRemoteDesktopClientEvents_ListenConnectEventHandler m_ListenConnectDelegate;
        public _ISAFRemoteDesktopClientEvents_RemoteControlRequestCompleteEventHandler m_RemoteControlRequestCompleteDelegate;
        public _ISAFRemoteDesktopClientEvents_DisconnectedEventHandler m_DisconnectedDelegate;
        public _ISAFRemoteDesktopClientEvents_ConnectedEventHandler m_ConnectedDelegate;

        internal _ISAFRemoteDesktopClientEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_BeginConnectDelegate = null;
            this.m_ListenConnectDelegate = null;
            this.m_RemoteControlRequestCompleteDelegate = null;
            this.m_DisconnectedDelegate = null;
            this.m_ConnectedDelegate = null;
        }

        public void Connected()
        {
            if (this.m_ConnectedDelegate != null)
            {
                this.m_ConnectedDelegate();
            }
        }

        public void Disconnected(int reason)
        {
            if (this.m_DisconnectedDelegate != null)
            {
                this.m_DisconnectedDelegate(reason);
            }
        }

        public void RemoteControlRequestComplete(int status)
        {
            if (this.m_RemoteControlRequestCompleteDelegate != null)
            {
                this.m_RemoteControlRequestCompleteDelegate(status);
            }
        }

        public void ListenConnect(int status)
        {
            if (this.m_ListenConnectDelegate != null)
            {
                this.m_ListenConnectDelegate(status);
            }
        }

        public void BeginConnect()
        {
            if (this.m_BeginConnectDelegate != null)
            {
                this.m_BeginConnectDelegate();
            }
        }
    }

    [ComEventInterface(typeof(_ISAFRemoteDesktopClientEvents), typeof(_ISAFRemoteDesktopClientEvents_EventProvider))]
    [ComVisible(false)]
    public interface _ISAFRemoteDesktopClientEvents_Event
    {
        event _ISAFRemoteDesktopClientEvents_BeginConnectEventHandler BeginConnect;

        event _ISAFRemoteDesktopClientEvents_ListenConnectEventHandler ListenConnect;

        event _ISAFRemoteDesktopClientEvents_RemoteControlRequestCompleteEventHandler RemoteControlRequestComplete;

        event _ISAFRemoteDesktopClientEvents_DisconnectedEventHandler Disconnected;

        event _ISAFRemoteDesktopClientEvents_ConnectedEventHandler Connected;
    }

    internal sealed partial class _ISAFRemoteDesktopClientEvents_EventProvider
    {
        event _ISAFRemoteDesktopClientEvents_BeginConnectEventHandler _ISAFRemoteDesktopClientEvents_Event.BeginConnect
        {
            add { this.add_BeginConnect(value); }
            remove { this.remove_BeginConnect(value); }
        }

        event _ISAFRemoteDesktopClientEvents_ListenConnectEventHandler _ISAFRemoteDesktopClientEvents_Event.ListenConnect
        {
            add { this.add_ListenConnect(value); }
            remove { this.remove_ListenConnect(value); }
        }

        event _ISAFRemoteDesktopClientEvents_RemoteControlRequestCompleteEventHandler _ISAFRemoteDesktopClientEvents_Event.RemoteControlRequestComplete
        {
            add { this.add_RemoteControlRequestComplete(value); }
            remove { this.remove_RemoteControlRequestComplete(value); }
        }

        event _ISAFRemoteDesktopClientEvents_DisconnectedEventHandler _ISAFRemoteDesktopClientEvents_Event.Disconnected
        {
            add { this.add_Disconnected(value); }
            remove { this.remove_Disconnected(value); }
        }

        event _ISAFRemoteDesktopClientEvents_ConnectedEventHandler _ISAFRemoteDesktopClientEvents_Event.Connected
        {
            add { this.add_Connected(value); }
            remove { this.remove_Connected(value); }
        }
    }

    [ClassInterface(ClassInterfaceType.None)]
    public sealed class _ISAFRemoteDesktopDataChannelEvents_SinkHelper : _ISAFRemoteDesktopDataChannelEvents
    {
        public int m_dwCookie;
        public _ISAFRemoteDesktopDataChannelEvents_ChannelDataReadyEventHandler m_ChannelDataReadyDelegate;

        internal _ISAFRemoteDesktopDataChannelEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_ChannelDataReadyDelegate = null;
        }

        public void ChannelDataReady(string channelName)
        {
            if (this.m_ChannelDataReadyDelegate != null)
            {
                this.m_ChannelDataReadyDelegate(channelName);
            }
        }
    }

    [ComEventInterface(typeof(_ISAFRemoteDesktopDataChannelEvents), typeof(_ISAFRemoteDesktopDataChannelEvents_EventProvider))]
    [ComVisible(false)]
    public interface _ISAFRemoteDesktopDataChannelEvents_Event
    {
        event _ISAFRemoteDesktopDataChannelEvents_ChannelDataReadyEventHandler ChannelDataReady;
    }

    internal sealed partial class _ISAFRemoteDesktopDataChannelEvents_EventProvider
    {
        event _ISAFRemoteDesktopDataChannelEvents_ChannelDataReadyEventHandler _ISAFRemoteDesktopDataChannelEvents_Event.ChannelDataReady
        {
            add { this.add_ChannelDataReady(value); }
            remove { this.remove_ChannelDataReady(value); }
        }
    }
}
