/*
 * Lets .NET code create and drive a COM component through the runtime's interop layer, with no
 * managed method bodies of its own. Constructing MobileClass activates the COM class registered
 * under the GUID below. Each extern method then forwards to that one instance, with arguments
 * marshaled as their attributes specify. The events are routed to the component's outgoing
 * IMobileEvents interface. The wrapper keeps no fields and checks no call order, so any connection
 * state set up by Open, OpenAsync or Close lives in the component.
 */
namespace Oxygen {
    
    
    /// <summary>
    /// ComImport means construction goes through COM activation using the class id in
    /// GuidAttribute, so the component must be registered on the machine or construction throws.
    /// ClassInterfaceType.None means no class interface is generated, so COM sees these members
    /// only through the listed interfaces. The ComSourceInterfaces string is a null-separated list
    /// ended by a double null, and it names IMobileEvents as the event source.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(38)))]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.GuidAttribute("44A998D8-2B97-450E-841E-F88E6900E167")]
    [System.Runtime.InteropServices.ComSourceInterfacesAttribute("Oxygen.IMobileEvents\0\0")]
    public class MobileClass : IMobile, Mobile, IMobileEvents_Event {
        
        /// <summary>
        /// Open hands back the component's bool unchanged, while a failing HRESULT surfaces as a
        /// COMException instead of false, so callers handling errors need both checks. Each
        /// DispIdAttribute fixes the dispatch id that late-bound callers use. These ids are not
        /// sequential and must match the component's type library, or IDispatch calls land on a
        /// different member.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(49)]
        public virtual extern bool Open();
        
        /// <summary>
        /// Close returns nothing, so a failure reaches the caller only as an exception or through
        /// whatever the component reports on its events.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(50)]
        public virtual extern void Close();
        
        /// <summary>
        /// Index crosses as a plain 32-bit int and the call returns only a bool, so the message
        /// itself is not part of this method's return value. The valid range and starting value of
        /// Index are decided by the component.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(51)]
        public virtual extern bool ReadSMSMessage([System.Runtime.InteropServices.In()] int Index);
        
        /// <summary>
        /// Takes an int Index just as ReadSMSMessage does; whether the two share one numbering is
        /// decided by the component, not here.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(52)]
        public virtual extern bool DeleteSMSMessage([System.Runtime.InteropServices.In()] int Index);
        
        /// <summary>
        /// Takes no arguments and returns the component's bool as is.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(54)]
        public virtual extern bool CheckConnection();
        
        /// <summary>
        /// Each string marshals as a BSTR, a null string becomes a null BSTR and an empty string an
        /// empty one, and how the component treats either is outside this wrapper. All parameters
        /// are In-only, so nothing comes back through them. Arguments are positional, so swapping
        /// the two bools NeedReport and IsUnicode still compiles.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        public virtual extern bool SendSMSMessage([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string PhoneNumber, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string Text, [System.Runtime.InteropServices.In()] int Validity, [System.Runtime.InteropServices.In()] bool NeedReport, [System.Runtime.InteropServices.In()] bool IsUnicode, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string PictureName);
        
        /// <summary>
        /// Shares the PhoneNumber, Validity, NeedReport order used by SendSMSMessage, but takes a
        /// picture name in place of the text.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(7)]
        public virtual extern bool SendCLILogo([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string PhoneNumber, [System.Runtime.InteropServices.In()] int Validity, [System.Runtime.InteropServices.In()] bool NeedReport, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string PictName);
        
        /// <summary>
        /// Same leading PhoneNumber and Text as SendSMSMessage but no IsUnicode or picture name;
        /// the dispatch id alone separates it at the COM level.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(24)]
        public virtual extern bool SendFlashMessage([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string PhoneNumber, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string Text, [System.Runtime.InteropServices.In()] int Validity, [System.Runtime.InteropServices.In()] bool NeedReport);
        
        /// <summary>
        /// Unlike Open, OpenAsync returns void, so the caller gets no result from the call itself.
        /// Anything further can come only through an exception, later calls such as
        /// CheckConnection, or the events declared at the end of the class.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        public virtual extern void OpenAsync();
        
        /// <summary>
        /// The returned BSTR is copied into a managed string and the runtime frees the BSTR, so the
        /// caller owns no unmanaged memory afterwards.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetDefaultSMSCenterNumber();
        
        /// <summary>
        /// Returns the component's int unchanged; the wrapper adds no bounds or sign check.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(6)]
        public virtual extern int GetCallsCount();
        
        /// <summary>
        /// Like ReadSMSMessage, GetCall returns only a bool for a given Index. The wrapper does not
        /// tie Index to the value of GetCallsCount, so out-of-range handling is up to the
        /// component.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(28)]
        public virtual extern bool GetCall([System.Runtime.InteropServices.In()] int Index);
        
        /// <summary>
        /// Returns an int rather than a bool, handed back unchanged; its meaning is set by the
        /// component.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(33)]
        public virtual extern int CheckRTTTL([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string sRTTTL);
        
        /// <summary>
        /// The RTTTL text goes across as a BSTR without any check here. CheckRTTTL is a separate
        /// call, and nothing forces it to run first.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(34)]
        public virtual extern bool SendRingtone([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string PhoneNumber, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string RTTTL, [System.Runtime.InteropServices.In()] int Validity, [System.Runtime.InteropServices.In()] bool NeedReport);
        
        /// <summary>
        /// Destination is a bare int with no range enforced by the wrapper.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(35)]
        public virtual extern bool SaveRingtone([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string RTTTL, [System.Runtime.InteropServices.In()] int Destination);
        
        /// <summary>
        /// PhoneNumber is followed by three consecutive ints, MCC, MNC and Validity. Passing them
        /// in the wrong order compiles silently and sends different values.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(36)]
        public virtual extern bool SendOperatorLogo([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string PhoneNumber, [System.Runtime.InteropServices.In()] int MCC, [System.Runtime.InteropServices.In()] int MNC, [System.Runtime.InteropServices.In()] int Validity, [System.Runtime.InteropServices.In()] bool NeedReport, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string PictureName);
        
        /// <summary>
        /// Uses the same MCC, MNC pair as SendOperatorLogo, followed by a picture name rather than
        /// a phone number.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(37)]
        public virtual extern bool SaveOperatorLogo([System.Runtime.InteropServices.In()] int MCC, [System.Runtime.InteropServices.In()] int MNC, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string PictureName);
        
        /// <summary>
        /// Takes only a picture name, passed as a BSTR.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(38)]
        public virtual extern bool SaveStartupLogo([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string PictureName);
        
        /// <summary>
        /// Takes the same MCC, MNC ints as SaveOperatorLogo, in the same order.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(39)]
        public virtual extern bool ResetOperatorLogo([System.Runtime.InteropServices.In()] int MCC, [System.Runtime.InteropServices.In()] int MNC);
        
        /// <summary>
        /// Takes no arguments and returns the component's bool.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(40)]
        public virtual extern bool ResetStartupLogo();
        
        /// <summary>
        /// Shares an identical signature (string, string, int, bool, bool) with
        /// SendConcatenatedSMSMessage, so calling one in place of the other compiles. Only the
        /// dispatch ids, 43 versus 86, tell them apart.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(43)]
        public virtual extern bool SendNewsFlashMessage([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string PhoneNumber, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string Text, [System.Runtime.InteropServices.In()] int Validity, [System.Runtime.InteropServices.In()] bool NeedReport, [System.Runtime.InteropServices.In()] bool IsUnicode);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(86)]
        public virtual extern bool SendConcatenatedSMSMessage([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string PhoneNumber, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string Text, [System.Runtime.InteropServices.In()] int Validity, [System.Runtime.InteropServices.In()] bool NeedReport, [System.Runtime.InteropServices.In()] bool IsUnicode);
        
        /// <summary>
        /// ObjectCode is an int whose valid values are defined by the component. The same int code
        /// type is used by DeleteObject.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(44)]
        public virtual extern bool GetObjectParameters([System.Runtime.InteropServices.In()] int ObjectCode);
        
        /// <summary>
        /// Returns an int rather than a bool. The type matches the int codes the folder and file
        /// methods accept, but the wrapper itself links nothing between them.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(45)]
        public virtual extern int CreateFolder([System.Runtime.InteropServices.In()] int ParentFolderCode, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string NewFolderName);
        
        /// <summary>
        /// Returns the component's bool; a code that no longer exists is handled by the component,
        /// not here.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(46)]
        public virtual extern bool DeleteObject([System.Runtime.InteropServices.In()] int ObjectCode);
        
        /// <summary>
        /// FilePath and FileName are separate BSTRs with no path checks here. A relative FilePath,
        /// for example, is passed exactly as given.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(47)]
        public virtual extern bool UploadFile([System.Runtime.InteropServices.In()] int FolderCode, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string FilePath, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string FileName);
        
        /// <summary>
        /// FileCode is an int and FilePath a BSTR; neither is validated on the managed side.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(87)]
        public virtual extern bool DownloadFile([System.Runtime.InteropServices.In()] int FileCode, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string FilePath);
        
        /// <summary>
        /// The result is a signed 32-bit int passed back unchanged, so a larger value could not be
        /// represented through this signature.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(48)]
        public virtual extern int GetFreeMemory();
        
        /// <summary>
        /// The color methods take an int FileCode, while the earlier logo methods take PictureName
        /// strings, so the two families are not interchangeable.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(53)]
        public virtual extern bool SetColorOperatorLogo([System.Runtime.InteropServices.In()] int MCC, [System.Runtime.InteropServices.In()] int MNC, [System.Runtime.InteropServices.In()] int FileCode);
        
        /// <summary>
        /// Takes a single FileCode and returns the component's bool.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(55)]
        public virtual extern bool SetColorWallpaper([System.Runtime.InteropServices.In()] int FileCode);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(56)]
        public virtual extern bool SetColorStartupLogo([System.Runtime.InteropServices.In()] int FileCode);
        
        /// <summary>
        /// Same MCC, MNC order as the other operator-logo calls, without a FileCode.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(57)]
        public virtual extern bool ResetColorOperatorLogo([System.Runtime.InteropServices.In()] int MCC, [System.Runtime.InteropServices.In()] int MNC);
        
        /// <summary>
        /// Takes no arguments and returns the component's bool.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(58)]
        public virtual extern bool ResetColorWallpaper();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(59)]
        public virtual extern bool ResetColorStartupLogo();
        /// <summary>
        /// Subscribing goes through the IMobileEvents_Event interface to the component's
        /// IMobileEvents source. Handlers run when the component calls back, which may be on a
        /// thread other than the subscriber's, depending on the COM apartment. UI code therefore
        /// has to switch threads itself.
        /// </summary>
        public virtual extern event IMobileEvents_OnSMSMessageReceivedEventHandler OnSMSMessageReceived;
        public virtual extern event IMobileEvents_OnSMSReportReceivedEventHandler OnSMSReportReceived;
        /// <summary>
        /// OnOpen and OnConnectionError are the event-based counterparts to the bool that Open
        /// returns. Subscribe before calling OpenAsync, or a callback raised quickly can be missed.
        /// </summary>
        public virtual extern event IMobileEvents_OnOpenEventHandler OnOpen;
        public virtual extern event IMobileEvents_OnConnectionErrorEventHandler OnConnectionError;
        public virtual extern event IMobileEvents_OnCloseEventHandler OnClose;
        public virtual extern event IMobileEvents_OnSMSMessageSendEventHandler OnSMSMessageSend;
        /// <summary>
        /// These events sit beside UploadFile and DownloadFile, which also return bools. The
        /// wrapper does not pair any event with a particular call.
        /// </summary>
        public virtual extern event IMobileEvents_OnFileUploadEventHandler OnFileUpload;
        public virtual extern event IMobileEvents_OnFileDownloadEventHandler OnFileDownload;
    }
}
