/*
 * Declares managed views of a COM remote desktop client and its callback contracts, so .NET code
 * can create the client, drive it and receive its notifications. The coclass has no managed
 * bodies: each extern method is routed by the runtime to the underlying COM object, which picks
 * the member by its DispId. Notifications flow the other way, from the COM object into a sink that
 * implements one of the IDispatch event interfaces. The delegates give each client notification a
 * managed handler type with the same parameters, and ComSourceInterfaces ties the class's outgoing
 * events to _ISAFRemoteDesktopClientEvents.
 */
namespace RDCCLIENTHOSTLib {
    /// <summary>
    /// CoClass TSRDPRemoteDesktopClientClass
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.GuidAttribute("F137E241-0092-4575-976A-D3E33980BB26")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.ComSourceInterfacesAttribute(typeof(_ISAFRemoteDesktopClientEvents))]
    public partial class TSRDPRemoteDesktopClientClass : ISAFRemoteDesktopClient, TSRDPRemoteDesktopClient, _ISAFRemoteDesktopClientEvents_Event, ISAFRemoteDesktopTestExtension {
        /// <summary>
        /// Because the class is ComImport with ClassInterfaceType.None, it exposes only the listed
        /// interfaces, and FCanCreate lets managed code create the COM object with new. The string
        /// goes out as a BSTR and managed code never reads its content.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        public virtual extern void ConnectToServer([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string expertBlob);
        /// <summary>
        /// No method in this class carries PreserveSig, so a failure HRESULT from the COM object
        /// surfaces as a managed exception rather than a return value.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        public virtual extern void ConnectRemoteDesktop();
        /// <summary>
        /// DisconnectRemoteDesktop (DispId 5) and DisconnectFromServer (DispId 8) are separate
        /// dispatch members, and nothing here enforces an order between them or between them and
        /// the connect calls.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(5)]
        public virtual extern void DisconnectRemoteDesktop();
        /// <summary>
        /// The DispIds skip values (5 to 8, then 8 to 16), so they cannot be derived from
        /// declaration order; each number must stay exactly as written or dispatch calls reach the
        /// wrong member.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(8)]
        public virtual extern void DisconnectFromServer();
        /// <summary>
        /// The int port is passed by value, and the BSTR the COM object returns is converted into a
        /// managed string for the caller.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(16)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string CreateListenEndpoint([System.Runtime.InteropServices.In()] int port);
        /// <summary>
        /// The timeout is forwarded unchanged; the managed side does no range check, so zero or
        /// negative values reach the COM object as given.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(17)]
        public virtual extern void StartListen([System.Runtime.InteropServices.In()] int timeout);
        /// <summary>
        /// Takes the same kind of BSTR argument as ConnectToServer and forwards it without
        /// inspection.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(18)]
        public virtual extern void AcceptListenConnection([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string expertBlob);
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(19)]
        public virtual extern void StopListen();
    }

    /// <summary>
    /// Interface _IDataChannelIOEvents
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.GuidAttribute("85C037E5-743F-4938-936B-A8DB95430391")]
    public interface _IDataChannelIOEvents {
        /// <summary>
        /// The payload arrives as one BSTR per call. The file declares no handler delegate for this
        /// interface, unlike the two other event interfaces.
        /// </summary>
        [System.Runtime.InteropServices.PreserveSigAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        void DataReady([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string data);
    }

    /// <summary>
    /// Interface _ISAFRemoteDesktopClientEvents
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.GuidAttribute("327A98F6-B337-43B0-A3DE-408B46E6C4CE")]
    public interface _ISAFRemoteDesktopClientEvents {
        /// <summary>
        /// The sink must implement every member of this dispinterface; dispatch reaches each one by
        /// its DispId, numbered 2 to 6 here.
        /// </summary>
        [System.Runtime.InteropServices.PreserveSigAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        void Connected();

        /// <summary>
        /// The reason code is passed through as a raw int, and nothing in this file maps it to
        /// named values.
        /// </summary>
        [System.Runtime.InteropServices.PreserveSigAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        void Disconnected([System.Runtime.InteropServices.In()] int reason);

        /// <summary>
        /// Like ListenConnect, it reports a bare int status whose values are not interpreted on the
        /// managed side.
        /// </summary>
        [System.Runtime.InteropServices.PreserveSigAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        void RemoteControlRequestComplete([System.Runtime.InteropServices.In()] int status);

        [System.Runtime.InteropServices.PreserveSigAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(5)]
        void ListenConnect([System.Runtime.InteropServices.In()] int status);

        /// <summary>
        /// BeginConnect has DispId 6 although it is declared last, so the dispatch number, not the
        /// position, selects it.
        /// </summary>
        [System.Runtime.InteropServices.PreserveSigAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(6)]
        void BeginConnect();
    }

    /// <summary>
    /// ComVisible(false) keeps these delegate types out of COM's view. Each one matches the
    /// parameters of the event method with the same name.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _ISAFRemoteDesktopClientEvents_BeginConnectEventHandler();

    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _ISAFRemoteDesktopClientEvents_ConnectedEventHandler();

    /// <summary>
    /// The int reason parameter matches Disconnected, so a handler receives the same raw code the
    /// COM object sends.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _ISAFRemoteDesktopClientEvents_DisconnectedEventHandler([System.Runtime.InteropServices.In()] int reason);

    /// <summary>
    /// It shares its int status shape with the RemoteControlRequestComplete delegate below, but the
    /// two are distinct types and are not interchangeable.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _ISAFRemoteDesktopClientEvents_ListenConnectEventHandler([System.Runtime.InteropServices.In()] int status);

    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _ISAFRemoteDesktopClientEvents_RemoteControlRequestCompleteEventHandler([System.Runtime.InteropServices.In()] int status);

    /// <summary>
    /// Interface _ISAFRemoteDesktopDataChannelEvents
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.GuidAttribute("59AE79BC-9721-42DF-9396-9D98E7F7A396")]
    public interface _ISAFRemoteDesktopDataChannelEvents {
        /// <summary>
        /// The event passes only a channel name as a BSTR, not the channel data itself.
        /// </summary>
        [System.Runtime.InteropServices.PreserveSigAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        void ChannelDataReady([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string channelName);
    }

    /// <summary>
    /// The MarshalAs BStr on the parameter matches ChannelDataReady, so the channel name keeps the
    /// same marshalling in both declarations.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _ISAFRemoteDesktopDataChannelEvents_ChannelDataReadyEventHandler([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string channelName);
}
