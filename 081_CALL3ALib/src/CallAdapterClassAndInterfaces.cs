namespace CALL3ALib {
    
    
    /// <summary>
    /// The enumerator values for the call status.
    /// </summary>
    public enum CALL_STATUS {
        
        /// <summary>
        /// These values are fixed explicitly so that inserting or reordering members does not shift
        /// the integers.
        /// </summary>
        CALL_STATUS_NONE = 0,
        CALL_STATUS_WAITING = 1,
        CALL_STATUS_DIALING = 2,
        CALL_STATUS_ALERTING = 3,
        CALL_STATUS_COMING = 4,
        /// <summary>
        /// READY and READY_CONFERENCE are separate states, so a test for a connected call may need
        /// to accept both.
        /// </summary>
        CALL_STATUS_READY = 5,
        CALL_STATUS_HELD = 6,
        /// <summary>
        /// DISCONNECTED is seven and NONE is zero, so a released call is not reported as having no
        /// status.
        /// </summary>
        CALL_STATUS_DISCONNECTED = 7,
        CALL_STATUS_READY_CONFERENCE = 8,
    }
    
    /// <summary>
    /// Calling line identity restriction values.
    /// </summary>
    public enum CLIR_INFO_ELEMENT {
        
        /// <summary>
        /// These members have no explicit values, so they take zero, one and two in declaration
        /// order. Reordering them changes the integer each name stands for.
        /// </summary>
        CLIR_ON,
        CLIR_OFF,
        /// <summary>
        /// DEFAULT is last and therefore two. A new member placed before it would change that
        /// value.
        /// </summary>
        CLIR_DEFAULT,
    }
    /// <summary>
    /// <para> ICallBasic, ICallSupplementary and ICallDTMF provides the access of call services. ICallBasic handles the basic call events within a normal telephone call. It is the primary interface to connect and disconnect the calls. Also, all other interfaces are chained to this interface and by so ICallBasic needs to be initialized before making access to the other interfaces.ICallSupplementary handles the services regarding call holding and parallel calls. It is used when supplementary services are needed or aparallel call situation happens which needs the user to decide what to do with calls (see conference and call waiting services).ICallDTMF handles the sending of DTMF tones while in a call.ICallBasic and ICallSupplementary interfaces are chained astemplate design pattern (to form an automation quite similar to the call sequence, where holding and other call related services are unavailable until first a call is created with normal call sequence except is used when the last held call is resumed or the originate call causes itself to be held because of a pending call). DTMF handler handles only effecting methods, since status information is not needed, and needs therefore no event interface neither state variables</para>
    /// </summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.ComSourceInterfacesAttribute("CALL3ALib.ICallNotify\0\0")]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.GuidAttribute("3CC36E50-E683-11D1-B1FD-006097838405")]
    public partial class CallAdapterClass : ICallBasic, CallAdapter, ICallNotify_Event, ICallSupplementary, ICallDTMF {
        
        /// <summary>
        /// The runtime supplies the body of each InternalCall extern member and forwards it to the
        /// COM object. Because the class is ComImport with FCanCreate, a plain "new
        /// CallAdapterClass()" creates the COM object from the class GUID. No managed code runs in
        /// these members, so a failing HRESULT from the object reaches the caller as an exception.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void CreateCall([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ICallAttr CallItem);
        
        /// <summary>
        /// Answer takes no call item. It acts on whichever incoming call the native object is
        /// holding.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Answer();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void HangUp([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ICallAttr CallItem);
        
        /// <summary>
        /// The returned ICallAttr is a COM interface pointer wrapped in a runtime callable wrapper.
        /// It stays valid only while that wrapper is alive.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern ICallAttr GetActiveCall();
        
        /// <summary>
        /// Delete takes the same ICallAttr type that CreateCallItem returns, so items made with
        /// CreateCallItem can be passed back here.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Delete([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ICallAttr CallItem);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern EltenorAdapterError GetLastError();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void ClearBlackList();
        
        /// <summary>
        /// This gives a call item for CreateCall, and there is no other way in this class to make
        /// one.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern ICallAttr CreateCallItem();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Terminate();
        
        /// <summary>
        /// Event handlers attached through ICallNotify_Event are fed by the ICallNotify source.
        /// This member is what the native side exposes for starting that flow.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void StartListeningEvents();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Hold([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ICallAttr CallItem);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Swap([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ICallAttr CallItem);
        
        /// <summary>
        /// GetHeldCall returns an interface pointer in the same way as GetActiveCall, with the same
        /// lifetime rule for its wrapper.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern ICallAttr GetHeldCall();
        
        /// <summary>
        /// Join, Split, Transfer and Retrieve each take the call item to act on and return nothing.
        /// Their outcome is reported later through the matching ICallNotify event.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Join([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ICallAttr CallItem);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Split([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ICallAttr CallItem);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Transfer([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ICallAttr CallItem);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Retrieve([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ICallAttr CallItem);
        
        /// <summary>
        /// The supplementary interface also declares StartListeningEvents and Terminate. It is
        /// implemented explicitly, so a call made through an ICallSupplementary reference goes to
        /// that interface's own slot and not to the public member of the same name.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        extern void ICallSupplementary.StartListeningEvents();
        
        /// <summary>
        /// Terminate exists on ICallBasic, ICallSupplementary and ICallDTMF. Only the ICallBasic
        /// one is public on this class, so reaching the other two needs a cast to their interface.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        extern void ICallSupplementary.Terminate();
        
        /// <summary>
        /// StringSend is the only DTMF command. DTMFStringSent on ICallNotify reports when the
        /// string has been sent.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void StringSend([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Digits);
        
        /// <summary>
        /// As with the supplementary members, this explicit implementation binds to the ICallDTMF
        /// slot. Calling Terminate on the class itself does not reach it.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        extern void ICallDTMF.Terminate();
        
        /// <summary>
        /// The DTMF StartListeningEvents sits at its own position in the ICallDTMF table, separate
        /// from the ICallBasic member of the same name.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        extern void ICallDTMF.StartListeningEvents();
    }
    
    /// <summary>
    /// <para> ICallBasic, ICallSupplementary and ICallDTMF provides the access of call services. ICallBasic handles the basic call events within a normal telephone call. It is the primary interface to connect and disconnect the calls. Also, all other interfaces are chained to this interface and by so ICallBasic needs to be initialized before making access to the other interfaces.ICallSupplementary handles the services regarding call holding and parallel calls. It is used when supplementary services are needed or aparallel call situation happens which needs the user to decide what to do with calls (see conference and call waiting services).ICallDTMF handles the sending of DTMF tones while in a call.ICallBasic and ICallSupplementary interfaces are chained astemplate design pattern (to form an automation quite similar to the call sequence, where holding and other call related services are unavailable until first a call is created with normal call sequence except is used when the last held call is resumed or the originate call causes itself to be held because of a pending call). DTMF handler handles only effecting methods, since status information is not needed, and needs therefore no event interface neither state variables</para>
    /// </summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown)]
    [System.Runtime.InteropServices.GuidAttribute("3CC36E4F-E683-11D1-B1FD-006097838405")]
    public interface ICallBasic {
        
        /// <summary>
        /// ICallBasic is an IUnknown-based interface, so its members are called by their position
        /// in the declaration. Reordering, inserting or removing a member here makes every later
        /// call land on the wrong native method. The same holds for every interface in this file.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void CreateCall([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ICallAttr CallItem);
        
        /// <summary>
        /// Answer has no call argument in the interface either, matching the class.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Answer();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void HangUp([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ICallAttr CallItem);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        ICallAttr GetActiveCall();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Delete([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ICallAttr CallItem);
        
        /// <summary>
        /// GetLastError returns EltenorAdapterError by value, so its layout has to match what the
        /// native method returns.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        EltenorAdapterError GetLastError();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ClearBlackList();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        ICallAttr CreateCallItem();
        
        /// <summary>
        /// Terminate comes before StartListeningEvents in this interface, while the class lists
        /// them the other way round. The order that counts is the one in the interface, not the one
        /// in the class.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Terminate();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void StartListeningEvents();
    }
    
    /// <summary>
    /// <para> ICallBasic, ICallSupplementary and ICallDTMF provides the access of call services. ICallBasic handles the basic call events within a normal telephone call. It is the primary interface to connect and disconnect the calls. Also, all other interfaces are chained to this interface and by so ICallBasic needs to be initialized before making access to the other interfaces.ICallSupplementary handles the services regarding call holding and parallel calls. It is used when supplementary services are needed or aparallel call situation happens which needs the user to decide what to do with calls (see conference and call waiting services).ICallDTMF handles the sending of DTMF tones while in a call.ICallBasic and ICallSupplementary interfaces are chained astemplate design pattern (to form an automation quite similar to the call sequence, where holding and other call related services are unavailable until first a call is created with normal call sequence except is used when the last held call is resumed or the originate call causes itself to be held because of a pending call). DTMF handler handles only effecting methods, since status information is not needed, and needs therefore no event interface neither state variables</para>
    /// </summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown)]
    [System.Runtime.InteropServices.GuidAttribute("3CC36E4F-E683-11D1-B1FD-006097838407")]
    public interface ICallDTMF {
        
        /// <summary>
        /// Digits is passed to the native side as a BSTR. The managed string is converted for the
        /// call, so the native side does not keep a reference to the .NET string.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void StringSend([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Digits);
        
        /// <summary>
        /// ICallDTMF has a different GUID from ICallBasic, and a QueryInterface for it goes by that
        /// GUID. Changing even one character makes the cast to ICallDTMF fail.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Terminate();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void StartListeningEvents();
    }
    
    /// <summary>
    /// <para> ICallBasic, ICallSupplementary and ICallDTMF provides the access of call services. ICallBasic handles the basic call events within a normal telephone call. It is the primary interface to connect and disconnect the calls. Also, all other interfaces are chained to this interface and by so ICallBasic needs to be initialized before making access to the other interfaces.ICallSupplementary handles the services regarding call holding and parallel calls. It is used when supplementary services are needed or aparallel call situation happens which needs the user to decide what to do with calls (see conference and call waiting services).ICallDTMF handles the sending of DTMF tones while in a call.ICallBasic and ICallSupplementary interfaces are chained astemplate design pattern (to form an automation quite similar to the call sequence, where holding and other call related services are unavailable until first a call is created with normal call sequence except is used when the last held call is resumed or the originate call causes itself to be held because of a pending call). DTMF handler handles only effecting methods, since status information is not needed, and needs therefore no event interface neither state variables</para>
    /// </summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown)]
    [System.Runtime.InteropServices.GuidAttribute("3CC36E4F-E683-11E1-B1FD-006097838415")]
    public interface ICallNotify {
        
        /// <summary>
        /// ICallNotify is the event interface named in ComSourceInterfaces on the class. The
        /// runtime builds its event sink from this declaration, so the member order and parameter
        /// types must stay identical to what the native side calls.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void RemoteAlerting([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ICallAttr CallItem);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void RemoteOper();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DTMFStringSent();
        
        /// <summary>
        /// CallComing passes the new call as an ICallAttr. A handler should keep that reference if
        /// it wants to answer or hang up that call later.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void CallComing([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ICallAttr CallItem);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Established([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ICallAttr CallItem);
        
        /// <summary>
        /// Released delivers the call item together with a cause code.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Released([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ICallAttr CallItem, [System.Runtime.InteropServices.In] int lCause);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Held([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ICallAttr CallItem);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Retrieved([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ICallAttr CallItem);
        
        /// <summary>
        /// Swapped, Joined and Split report the call as an int CallId rather than an ICallAttr. A
        /// handler has to match it against the identifiers of calls it already holds.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Swapped([System.Runtime.InteropServices.In] int CallId);
        
        /// <summary>
        /// succeed arrives as an int flag, not a bool, so a handler should test it for zero or
        /// non-zero instead of comparing it with one.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Joined([System.Runtime.InteropServices.In] int CallId, [System.Runtime.InteropServices.In] int succeed);
        
        /// <summary>
        /// This notification shares the name Split with the command on the supplementary interface.
        /// The two are separate members on separate interfaces and take different parameters.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Split([System.Runtime.InteropServices.In] int CallId, [System.Runtime.InteropServices.In] int succeed);
        
        /// <summary>
        /// Transferred carries no call identifier, so a handler cannot tell from this event alone
        /// which call was moved.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Transferred();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ModeSwitched([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ICallAttr CallItem);
        
        /// <summary>
        /// HeadsetConnected is an int flag. Zero and non-zero are the only states this signature
        /// can tell apart.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void HeadsetStatusChanged([System.Runtime.InteropServices.In] int HeadsetConnected);
        
        /// <summary>
        /// Every parameter of SSNotify is passed in the order shown. Its delegate must list the
        /// same thirteen parameters in the same order, or the event sink will not match.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SSNotify([System.Runtime.InteropServices.In] int Mask, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.ComAliasName("CALL3ALib.MPAPI3_SERVICE_CODE")] MPAPI3_SERVICE_CODE ssCode, [System.Runtime.InteropServices.In] int nStatus, [System.Runtime.InteropServices.In] int nSSNotification, [System.Runtime.InteropServices.In] int bCallWaitingIdicator, [System.Runtime.InteropServices.In] int bCallHoldIndicator, [System.Runtime.InteropServices.In] int bConferenceIndicator, [System.Runtime.InteropServices.In] int nCUGIndex, [System.Runtime.InteropServices.In] int bSuppressionRejected, [System.Runtime.InteropServices.In] int bCompMask, [System.Runtime.InteropServices.In] int bCallState, [System.Runtime.InteropServices.In] int bChoice, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string wszRemoteAddress);
        
        /// <summary>
        /// The slot counts and the channel coding are passed on as plain ints, with no range check
        /// in this layer.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void HSCSDServiceChanged([System.Runtime.InteropServices.In] int RXSlots, [System.Runtime.InteropServices.In] int TXSlots, [System.Runtime.InteropServices.In] int ChannelCoding);
        
        /// <summary>
        /// CreatingCall also passes an ICallAttr, which lets a handler see the call item as it is
        /// being created.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void CreatingCall([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ICallAttr CallItem);
        
        /// <summary>
        /// USSDString arrives as a BSTR and is turned into a managed string before any handler
        /// runs.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void USSDStringReceived([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string USSDString);
    }
    
    /// <summary>
    /// Each delegate has ComVisible(false) so that it stays out of what the type
    /// library shows to COM clients. It exists only so managed code can subscribe to the matching
    /// ICallNotify method.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void ICallNotify_RemoteAlertingEventHandler([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ICallAttr CallItem);
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void ICallNotify_CallComingEventHandler([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ICallAttr CallItem);
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void ICallNotify_EstablishedEventHandler([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ICallAttr CallItem);
    
    /// <summary>
    /// lCause is passed through unchanged as an int, so any meaning given to its values lives
    /// outside this layer.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void ICallNotify_ReleasedEventHandler([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ICallAttr CallItem, [System.Runtime.InteropServices.In] int lCause);
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void ICallNotify_HeldEventHandler([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ICallAttr CallItem);
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void ICallNotify_RetrievedEventHandler([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ICallAttr CallItem);
    
    /// <summary>
    /// Like the ICallNotify method, the delegate takes CallId and succeed as ints. Changing either
    /// to bool would break the match with the sink.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void ICallNotify_JoinedEventHandler([System.Runtime.InteropServices.In] int CallId, [System.Runtime.InteropServices.In] int succeed);
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void ICallNotify_SplitEventHandler([System.Runtime.InteropServices.In] int CallId, [System.Runtime.InteropServices.In] int succeed);
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void ICallNotify_ModeSwitchedEventHandler([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ICallAttr CallItem);
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void ICallNotify_HeadsetStatusChangedEventHandler([System.Runtime.InteropServices.In] int HeadsetConnected);
    
    /// <summary>
    /// This parameter list mirrors ICallNotify.SSNotify one for one, and the ComAliasName on ssCode
    /// has to stay the same on both.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void ICallNotify_SSNotifyEventHandler([System.Runtime.InteropServices.In] int Mask, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.ComAliasName("CALL3ALib.MPAPI3_SERVICE_CODE")] MPAPI3_SERVICE_CODE ssCode, [System.Runtime.InteropServices.In] int nStatus, [System.Runtime.InteropServices.In] int nSSNotification, [System.Runtime.InteropServices.In] int bCallWaitingIdicator, [System.Runtime.InteropServices.In] int bCallHoldIndicator, [System.Runtime.InteropServices.In] int bConferenceIndicator, [System.Runtime.InteropServices.In] int nCUGIndex, [System.Runtime.InteropServices.In] int bSuppressionRejected, [System.Runtime.InteropServices.In] int bCompMask, [System.Runtime.InteropServices.In] int bCallState, [System.Runtime.InteropServices.In] int bChoice, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string wszRemoteAddress);
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void ICallNotify_HSCSDServiceChangedEventHandler([System.Runtime.InteropServices.In] int RXSlots, [System.Runtime.InteropServices.In] int TXSlots, [System.Runtime.InteropServices.In] int ChannelCoding);
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void ICallNotify_CreatingCallEventHandler([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ICallAttr CallItem);
    
    /// <summary>
    /// RemoteOper and DTMFStringSent carry no arguments, so a handler learns only that the event
    /// happened.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void ICallNotify_RemoteOperEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void ICallNotify_DTMFStringSentEventHandler();
}
