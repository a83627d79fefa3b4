/*
 * Declares the COM interop surface for this type library: dispatch-only event interfaces that COM
 * objects call back into, a delegate type for each event that has a sink, sink helper classes that
 * implement an event interface by forwarding each call to a stored delegate, and dual interfaces
 * for calling into COM objects. An event arrives at a sink through IDispatch by DispId, and the
 * sink invokes its delegate field if one is set. Each sink also holds a cookie field that starts
 * at 0.
 */
namespace HelpCenterTypeLib {
    using System.Runtime.InteropServices;
    using System;
    
    
    /// <summary>
    /// ClassInterfaceType.None means no class interface is exposed, so COM callers reach this
    /// object only through DPCHToolBarEvents.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class DPCHToolBarEvents_SinkHelper : DPCHToolBarEvents {
        
        /// <summary>
        /// Public so outside code can assign or combine handlers with +=; while it is null,
        /// onCommand does nothing.
        /// </summary>
        public DPCHToolBarEvents_onCommandEventHandler m_onCommandDelegate;
        
        public int m_dwCookie;
        
        /// <summary>
        /// Example: with a handler attached, a call with bstrID "x" reaches handler(tb, "x") with
        /// the same arguments; with none attached, it returns quietly and the COM caller sees no
        /// error.
        /// </summary>
        public void onCommand(PCHToolBar tb, string bstrID) {
            if ((this.m_onCommandDelegate != null)) {
                this.m_onCommandDelegate(tb, bstrID);
                return;
            }
        }
        
        /// <summary>
        /// Internal, so only code in this assembly can create sinks. Both fields are set explicitly
        /// to the same values they would get by default.
        /// </summary>
        internal DPCHToolBarEvents_SinkHelper() {
            this.m_dwCookie = 0;
            this.m_onCommandDelegate = null;
        }
    }
    
    /// <summary>
    /// As with the toolbar sink, COM callers see only the DPCHConnectionCheckEvents interface.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class DPCHConnectionCheckEvents_SinkHelper : DPCHConnectionCheckEvents {
        
        /// <summary>
        /// Each event has its own delegate field, so one event can be handled while the other stays
        /// a no-op.
        /// </summary>
        public DPCHConnectionCheckEvents_onStatusChangeEventHandler m_onStatusChangeDelegate;
        
        public DPCHConnectionCheckEvents_onCheckDoneEventHandler m_onCheckDoneDelegate;
        
        /// <summary>
        /// Set to 0 by the constructor; neither forwarding method reads it.
        /// </summary>
        public int m_dwCookie;
        
        public void onStatusChange(PCHConnectionCheck obj, tagCN_STATUS lStatus) {
            if ((this.m_onStatusChangeDelegate != null)) {
                this.m_onStatusChangeDelegate(obj, lStatus);
                return;
            }
        }
        
        /// <summary>
        /// hr arrives as a raw int and is passed on without being turned into an exception; vCtx is
        /// handed to the delegate as the same object.
        /// </summary>
        public void onCheckDone(PCHConnectionCheck obj, tagCN_URL_STATUS lStatus, int hr, string bstrURL, object vCtx) {
            if ((this.m_onCheckDoneDelegate != null)) {
                this.m_onCheckDoneDelegate(obj, lStatus, hr, bstrURL, vCtx);
                return;
            }
        }
        
        internal DPCHConnectionCheckEvents_SinkHelper() {
            this.m_dwCookie = 0;
            this.m_onStatusChangeDelegate = null;
            this.m_onCheckDoneDelegate = null;
        }
    }
    
    /// <summary>
    /// Calls arrive through IDispatch::Invoke and are matched by DispId, so the DispId values must
    /// match the COM side; method order here does not affect dispatch.
    /// </summary>
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [Guid("FC7D9E72-3F9E-11D3-93C0-00C04F72DAF7")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface DPCHConnectionCheckEvents {
        
        /// <summary>
        /// UnmanagedType.Error marshals hr as an HRESULT, and UnmanagedType.Struct on an object
        /// parameter marshals it as a VARIANT.
        /// </summary>
        [DispId(135269504)]
        void onCheckDone([MarshalAs(UnmanagedType.Interface)] PCHConnectionCheck obj, tagCN_URL_STATUS lStatus, [MarshalAs(UnmanagedType.Error)] int hr, [MarshalAs(UnmanagedType.BStr)] string bstrURL, [MarshalAs(UnmanagedType.Struct)] object vCtx);
        
        [DispId(135269505)]
        void onStatusChange([MarshalAs(UnmanagedType.Interface)] PCHConnectionCheck obj, tagCN_STATUS lStatus);
    }
    
    /// <summary>
    /// ComVisible(false) keeps the delegate out of COM. Its parameters mirror onCheckDone one for
    /// one, so the sink can forward arguments unchanged.
    /// </summary>
    [ComVisible(false)]
    public delegate void DPCHConnectionCheckEvents_onCheckDoneEventHandler([MarshalAs(UnmanagedType.Interface)] PCHConnectionCheck obj, tagCN_URL_STATUS lStatus, [MarshalAs(UnmanagedType.Error)] int hr, [MarshalAs(UnmanagedType.BStr)] string bstrURL, [MarshalAs(UnmanagedType.Struct)] object vCtx);
    
    /// <summary>
    /// Mirrors onStatusChange, including the tagCN_STATUS argument, so the sink passes it straight
    /// through.
    /// </summary>
    [ComVisible(false)]
    public delegate void DPCHConnectionCheckEvents_onStatusChangeEventHandler([MarshalAs(UnmanagedType.Interface)] PCHConnectionCheck obj, tagCN_STATUS lStatus);
    
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [Guid("FC7D9E51-3F9E-11D3-93C0-00C04F72DAF7")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface DPCHPrintEngineEvents {
        
        /// <summary>
        /// lDone and lTotal are plain 32-bit ints, so they need no MarshalAs attribute.
        /// </summary>
        [DispId(135268944)]
        void onProgress([MarshalAs(UnmanagedType.Interface)] IPCHPrintEngine pchpe, [MarshalAs(UnmanagedType.BStr)] string bstrURL, int lDone, int lTotal);
        
        /// <summary>
        /// hrRes is marshaled as an HRESULT and reaches .NET code as an int.
        /// </summary>
        [DispId(135268945)]
        void onComplete([MarshalAs(UnmanagedType.Interface)] IPCHPrintEngine pchpe, [MarshalAs(UnmanagedType.Error)] int hrRes);
    }
    
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [Guid("FC7D9E19-3F9E-11D3-93C0-00C04F72DAF7")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface DPCHToolBarEvents {
        
        /// <summary>
        /// The only event on this interface. Its DispId must match the one the COM toolbar uses
        /// when it raises the event.
        /// </summary>
        [DispId(135269152)]
        void onCommand([MarshalAs(UnmanagedType.Interface)] PCHToolBar tb, [MarshalAs(UnmanagedType.BStr)] string bstrID);
    }
    
    /// <summary>
    /// Matches onCommand exactly, which lets DPCHToolBarEvents_SinkHelper forward both arguments
    /// without conversion.
    /// </summary>
    [ComVisible(false)]
    public delegate void DPCHToolBarEvents_onCommandEventHandler([MarshalAs(UnmanagedType.Interface)] PCHToolBar tb, [MarshalAs(UnmanagedType.BStr)] string bstrID);
    
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [Guid("FC7D9E61-3F9E-11D3-93C0-00C04F72DAF7")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface DSAFIntercomClientEvents {
        
        /// <summary>
        /// The three client events differ only by DispId and each receives the ISAFIntercomClient
        /// that raised it.
        /// </summary>
        [DispId(135269715)]
        void onVoiceConnected([MarshalAs(UnmanagedType.Interface)] ISAFIntercomClient safi);
        
        [DispId(135269716)]
        void onVoiceDisconnected([MarshalAs(UnmanagedType.Interface)] ISAFIntercomClient safi);
        
        [DispId(135269717)]
        void onVoiceDisabled([MarshalAs(UnmanagedType.Interface)] ISAFIntercomClient safi);
    }
    
    /// <summary>
    /// Has the same method names as DSAFIntercomClientEvents, but its GUID and DispIds differ, so a
    /// handler built for one interface will not receive calls meant for the other.
    /// </summary>
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [Guid("FC7D9E63-3F9E-11D3-93C0-00C04F72DAF7")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface DSAFIntercomServerEvents {
        
        [DispId(135269971)]
        void onVoiceConnected([MarshalAs(UnmanagedType.Interface)] ISAFIntercomServer safi);
        
        [DispId(135269972)]
        void onVoiceDisconnected([MarshalAs(UnmanagedType.Interface)] ISAFIntercomServer safi);
        
        [DispId(135269973)]
        void onVoiceDisabled([MarshalAs(UnmanagedType.Interface)] ISAFIntercomServer safi);
    }
    
    /// <summary>
    /// With no InterfaceType attribute the interface is treated as dual, so early-bound calls go
    /// through the vtable by position. Reordering members here would send calls to the wrong COM
    /// method.
    /// </summary>
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual)]
    [Guid("FC7D9E71-3F9E-11D3-93C0-00C04F72DAF7")]
    public interface IPCHConnectionCheck {
        
        /// <summary>
        /// vCtx is marshaled as a VARIANT. onCheckDone also carries a bstrURL and a vCtx of the
        /// same types.
        /// </summary>
        [DispId(135269456)]
        void StartUrlCheck([In] [MarshalAs(UnmanagedType.BStr)] string bstrURL, [In] [MarshalAs(UnmanagedType.Struct)] object vCtx);
        
        [DispId(135269457)]
        void Abort();
    }
    
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual)]
    [Guid("FC7D9E70-3F9E-11D3-93C0-00C04F72DAF7")]
    public interface IPCHConnectivity {
        
        /// <summary>
        /// Each read-only property carries its DispId on both the property and its getter so
        /// late-bound callers resolve the same member.
        /// </summary>
        [DispId(135269376)]
        bool IsAModem {
            [DispId(135269376)]
            get;
        }
        
        [DispId(135269377)]
        bool IsALan {
            [DispId(135269377)]
            get;
        }
        
        [DispId(135269378)]
        bool AutoDialEnabled {
            [DispId(135269378)]
            get;
        }
        
        [DispId(135269379)]
        bool HasConnectoid {
            [DispId(135269379)]
            get;
        }
        
        /// <summary>
        /// Returned as a single BSTR string, not a collection.
        /// </summary>
        [DispId(135269380)]
        string IPAddresses {
            [DispId(135269380)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }
        
        /// <summary>
        /// Returns PCHConnectionCheck, the same type that DPCHConnectionCheckEvents pass back as
        /// obj.
        /// </summary>
        [DispId(135269392)]
        [return: MarshalAs(UnmanagedType.Interface)]
        HelpCenterTypeLib.PCHConnectionCheck CreateObject_ConnectionCheck();
        
        [DispId(135269393)]
        bool NetworkAlive();
        
        [DispId(135269394)]
        bool DestinationReachable([In] [MarshalAs(UnmanagedType.BStr)] string bstrURL);
        
        [DispId(135269395)]
        void AutoDial([In] bool bUnattended);
        
        [DispId(135269396)]
        void AutoDialHangup();
        
        /// <summary>
        /// vOfflineURL is marked Optional, so callers may leave it out; when it is given, it is
        /// marshaled as a VARIANT.
        /// </summary>
        [DispId(135269397)]
        void NavigateOnline([In] [MarshalAs(UnmanagedType.BStr)] string bstrTargetURL, [In] [MarshalAs(UnmanagedType.BStr)] string bstrTopicTitle, [In] [MarshalAs(UnmanagedType.BStr)] string bstrTopicIntro, [Optional] [In] [MarshalAs(UnmanagedType.Struct)] object vOfflineURL);
    }
    
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual)]
    [Guid("FC7D9E40-3F9E-11D3-93C0-00C04F72DAF7")]
    public interface IPCHContextMenu {
        
        /// <summary>
        /// vFlags is an optional VARIANT, while the text and ID are required BSTR strings.
        /// </summary>
        [DispId(135268736)]
        void AddItem([In] [MarshalAs(UnmanagedType.BStr)] string bstrText, [In] [MarshalAs(UnmanagedType.BStr)] string bstrID, [Optional] [In] [MarshalAs(UnmanagedType.Struct)] object vFlags);
        
        [DispId(135268737)]
        void AddSeparator();
        
        /// <summary>
        /// Returns its result as a BSTR string.
        /// </summary>
        [DispId(135268738)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string Display();
    }
    
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual)]
    [Guid("FC7D9E12-3F9E-11D3-93C0-00C04F72DAF7")]
    public interface IPCHEvent {
        
        /// <summary>
        /// Every string member of this interface is read-only and marshaled as a BSTR.
        /// </summary>
        [DispId(135266816)]
        string Action {
            [DispId(135266816)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }
        
        /// <summary>
        /// The only member with a setter, so Cancel is the one value a handler can write back to
        /// the COM event object.
        /// </summary>
        [DispId(135266817)]
        bool Cancel {
            [DispId(135266817)]
            get;
            [DispId(135266817)]
            [param: In]
            set;
        }
        
        [DispId(135266818)]
        string URL {
            [DispId(135266818)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }
        
        [DispId(135266819)]
        string Frame {
            [DispId(135266819)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }
        
        [DispId(135266820)]
        string Panel {
            [DispId(135266820)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }
        
        [DispId(135266821)]
        string Place {
            [DispId(135266821)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }
        
        /// <summary>
        /// CurrentContext, PreviousContext and NextContext each return an IPCHHelpSessionItem
        /// interface reference.
        /// </summary>
        [DispId(135266832)]
        HelpCenterTypeLib.IPCHHelpSessionItem CurrentContext {
            [DispId(135266832)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        [DispId(135266833)]
        HelpCenterTypeLib.IPCHHelpSessionItem PreviousContext {
            [DispId(135266833)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        [DispId(135266834)]
        HelpCenterTypeLib.IPCHHelpSessionItem NextContext {
            [DispId(135266834)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
    }
}
