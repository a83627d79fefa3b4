/*
 * Declares the managed view of a COM mobile-device component. IMobile is the command interface a
 * client calls to open the connection, send and manage messages, logos and ringtones, and handle
 * files in device folders. IMobileEvents is the dispatch-only callback interface through which the
 * component reports connection changes, incoming messages, delivery reports and transfer progress.
 * Each delegate at the end has the same parameter list and marshalling as one event method, so
 * managed handlers can take those callbacks. No method bodies exist here: every call goes through
 * the runtime's COM interop layer.
 */
namespace Oxygen
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// A dual interface can be called through its vtable or through IDispatch. For a ComImport
    /// interface the vtable slots follow declaration order, so reordering, inserting or removing
    /// members breaks early-bound calls even when each DispId is kept. Late-bound callers use the
    /// DispId values instead.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual)]
    [Guid("8AB0F568-2CAE-4587-8AC3-85B6435CC3F0")]
    [ComImport()]
    public interface IMobile
    {
        
        /// <summary>
        /// InternalCall with no body means the runtime forwards the call to the COM object. Success
        /// comes back only as the bool return; this interface declares no out parameters.
        /// </summary>
        [DispId(49)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool Open();

        [DispId(50)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Close();

        /// <summary>
        /// Index is a plain int passed by value. No range check happens on the managed side, so any
        /// range rules are enforced only by the component.
        /// </summary>
        [DispId(51)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool ReadSMSMessage([In()] int Index);

        [DispId(52)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool DeleteSMSMessage([In()] int Index);

        [DispId(54)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool CheckConnection();

        /// <summary>
        /// In COM interop a bool parameter is marshalled as VARIANT_BOOL by default, and each
        /// string is marshalled as a BSTR. PictureName is one more BSTR argument, which lets a
        /// picture name be sent together with the text.
        /// </summary>
        [DispId(2)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool SendSMSMessage([In()] [MarshalAs(UnmanagedType.BStr)] string PhoneNumber, [In()] [MarshalAs(UnmanagedType.BStr)] string Text, [In()] int Validity, [In()] bool NeedReport, [In()] bool IsUnicode, [In()] [MarshalAs(UnmanagedType.BStr)] string PictureName);

        [DispId(7)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool SendCLILogo([In()] [MarshalAs(UnmanagedType.BStr)] string PhoneNumber, [In()] int Validity, [In()] bool NeedReport, [In()] [MarshalAs(UnmanagedType.BStr)] string PictName);

        [DispId(24)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool SendFlashMessage([In()] [MarshalAs(UnmanagedType.BStr)] string PhoneNumber, [In()] [MarshalAs(UnmanagedType.BStr)] string Text, [In()] int Validity, [In()] bool NeedReport);

        /// <summary>
        /// Returns nothing, unlike Open, which reports success as a bool. Callers get no result
        /// from this call at the moment they make it.
        /// </summary>
        [DispId(3)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OpenAsync();

        /// <summary>
        /// The return attribute marshals the component's BSTR result back into a managed string.
        /// </summary>
        [DispId(4)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetDefaultSMSCenterNumber();

        /// <summary>
        /// The count is a plain int. Its relation to the Index taken by GetCall is not checked in
        /// managed code.
        /// </summary>
        [DispId(6)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetCallsCount();

        [DispId(28)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool GetCall([In()] int Index);

        /// <summary>
        /// Unlike most checks in this interface, this method returns an int rather than a bool. The
        /// meaning of the returned values is not set out here.
        /// </summary>
        [DispId(33)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int CheckRTTTL([In()] [MarshalAs(UnmanagedType.BStr)] string sRTTTL);

        [DispId(34)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool SendRingtone([In()] [MarshalAs(UnmanagedType.BStr)] string PhoneNumber, [In()] [MarshalAs(UnmanagedType.BStr)] string RTTTL, [In()] int Validity, [In()] bool NeedReport);

        [DispId(35)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool SaveRingtone([In()] [MarshalAs(UnmanagedType.BStr)] string RTTTL, [In()] int Destination);

        [DispId(36)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool SendOperatorLogo([In()] [MarshalAs(UnmanagedType.BStr)] string PhoneNumber, [In()] int MCC, [In()] int MNC, [In()] int Validity, [In()] bool NeedReport, [In()] [MarshalAs(UnmanagedType.BStr)] string PictureName);

        [DispId(37)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool SaveOperatorLogo([In()] int MCC, [In()] int MNC, [In()] [MarshalAs(UnmanagedType.BStr)] string PictureName);

        [DispId(38)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool SaveStartupLogo([In()] [MarshalAs(UnmanagedType.BStr)] string PictureName);

        [DispId(39)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool ResetOperatorLogo([In()] int MCC, [In()] int MNC);

        [DispId(40)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool ResetStartupLogo();

        [DispId(43)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool SendNewsFlashMessage([In()] [MarshalAs(UnmanagedType.BStr)] string PhoneNumber, [In()] [MarshalAs(UnmanagedType.BStr)] string Text, [In()] int Validity, [In()] bool NeedReport, [In()] bool IsUnicode);

        [DispId(86)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool SendConcatenatedSMSMessage([In()] [MarshalAs(UnmanagedType.BStr)] string PhoneNumber, [In()] [MarshalAs(UnmanagedType.BStr)] string Text, [In()] int Validity, [In()] bool NeedReport, [In()] bool IsUnicode);

        [DispId(44)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool GetObjectParameters([In()] int ObjectCode);

        /// <summary>
        /// Returns an int rather than a bool. Folder, file and object codes throughout this
        /// interface are plain ints, passed in and returned unchanged by the marshaller.
        /// </summary>
        [DispId(45)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int CreateFolder([In()] int ParentFolderCode, [In()] [MarshalAs(UnmanagedType.BStr)] string NewFolderName);

        [DispId(46)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool DeleteObject([In()] int ObjectCode);

        [DispId(47)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool UploadFile([In()] int FolderCode, [In()] [MarshalAs(UnmanagedType.BStr)] string FilePath, [In()] [MarshalAs(UnmanagedType.BStr)] string FileName);

        [DispId(87)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool DownloadFile([In()] int FileCode, [In()] [MarshalAs(UnmanagedType.BStr)] string FilePath);

        /// <summary>
        /// The amount is returned as a 32-bit int.
        /// </summary>
        [DispId(48)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetFreeMemory();

        /// <summary>
        /// MCC and MNC are passed as two separate ints, the same pair used by SaveOperatorLogo and
        /// ResetOperatorLogo.
        /// </summary>
        [DispId(53)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool SetColorOperatorLogo([In()] int MCC, [In()] int MNC, [In()] int FileCode);

        [DispId(55)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool SetColorWallpaper([In()] int FileCode);

        [DispId(56)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool SetColorStartupLogo([In()] int FileCode);

        [DispId(57)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool ResetColorOperatorLogo([In()] int MCC, [In()] int MNC);

        [DispId(58)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool ResetColorWallpaper();

        [DispId(59)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool ResetColorStartupLogo();
    }
    
    /// <summary>
    /// InterfaceIsIDispatch makes this a pure dispinterface. The component raises each event
    /// through IDispatch::Invoke with the DispId, so member order does not matter here, but every
    /// DispId must match the component's. These DispIds overlap some of IMobile's; that causes no
    /// clash because each interface keeps its own dispatch ID space.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [Guid("2A69B932-5CD8-4C88-8C52-7E154989A269")]
    [ComImport()]
    public interface IMobileEvents
    {
        
        /// <summary>
        /// PreserveSig makes the managed signature be used as declared, without HRESULT
        /// translation, and each event returns void. HasPicture is a bool, marshalled as
        /// VARIANT_BOOL.
        /// </summary>
        [DispId(1)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OnSMSMessageReceived([In()] int Index, [In()] double Time, [In()] [MarshalAs(UnmanagedType.BStr)] string Text, [In()] [MarshalAs(UnmanagedType.BStr)] string PhoneNumber, [In()] bool HasPicture);

        [DispId(2)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OnSMSReportReceived([In()] int Index, [In()] double Time, [In()] [MarshalAs(UnmanagedType.BStr)] string PhoneNumber, [In()] int Delivery, [In()] int DeliveryExt);

        /// <summary>
        /// The phone identifier arrives as a BSTR and the connect time as a double. DisconnectTime
        /// in OnClose uses the same form.
        /// </summary>
        [DispId(3)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OnOpen([In()] [MarshalAs(UnmanagedType.BStr)] string PhoneIMEI, [In()] double ConnectTime);

        [DispId(4)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OnConnectionError([In()] int Device, [In()] int ErrorCode);

        [DispId(5)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OnClose([In()] [MarshalAs(UnmanagedType.BStr)] string PhoneIMEI, [In()] double DisconnectTime);

        /// <summary>
        /// Total, Part and Attempt are passed as three ints.
        /// </summary>
        [DispId(6)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OnSMSMessageSend([In()] int Total, [In()] int Part, [In()] int Attempt);

        /// <summary>
        /// OnFileUpload and OnFileDownload have identical parameter lists, PartNo and PartsTotal
        /// included.
        /// </summary>
        [DispId(7)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OnFileUpload([In()] [MarshalAs(UnmanagedType.BStr)] string FileName, [In()] int FileType, [In()] int PartNo, [In()] int PartsTotal);

        [DispId(8)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OnFileDownload([In()] [MarshalAs(UnmanagedType.BStr)] string FileName, [In()] int FileType, [In()] int PartNo, [In()] int PartsTotal);
    }
    
    /// <summary>
    /// ComVisible(false) keeps these delegates out of any type library exported from this assembly.
    /// This delegate repeats the MarshalAs attributes of its event method, so its arguments match
    /// the dispinterface call it handles.
    /// </summary>
    [ComVisible(false)]
    public delegate void IMobileEvents_OnSMSMessageReceivedEventHandler([In()] int Index, [In()] double Time, [In()] [MarshalAs(UnmanagedType.BStr)] string Text, [In()] [MarshalAs(UnmanagedType.BStr)] string PhoneNumber, [In()] bool HasPicture);
    
    [ComVisible(false)]
    public delegate void IMobileEvents_OnSMSReportReceivedEventHandler([In()] int Index, [In()] double Time, [In()] [MarshalAs(UnmanagedType.BStr)] string PhoneNumber, [In()] int Delivery, [In()] int DeliveryExt);
    
    [ComVisible(false)]
    public delegate void IMobileEvents_OnOpenEventHandler([In()] [MarshalAs(UnmanagedType.BStr)] string PhoneIMEI, [In()] double ConnectTime);
    
    [ComVisible(false)]
    public delegate void IMobileEvents_OnConnectionErrorEventHandler([In()] int Device, [In()] int ErrorCode);
    
    [ComVisible(false)]
    public delegate void IMobileEvents_OnCloseEventHandler([In()] [MarshalAs(UnmanagedType.BStr)] string PhoneIMEI, [In()] double DisconnectTime);
    
    [ComVisible(false)]
    public delegate void IMobileEvents_OnSMSMessageSendEventHandler([In()] int Total, [In()] int Part, [In()] int Attempt);
    
    [ComVisible(false)]
    public delegate void IMobileEvents_OnFileUploadEventHandler([In()] [MarshalAs(UnmanagedType.BStr)] string FileName, [In()] int FileType, [In()] int PartNo, [In()] int PartsTotal);
    
    /// <summary>
    /// The file-download delegate has the same parameter list as the file-upload delegate above it,
    /// but it is a distinct delegate type.
    /// </summary>
    [ComVisible(false)]
    public delegate void IMobileEvents_OnFileDownloadEventHandler([In()] [MarshalAs(UnmanagedType.BStr)] string FileName, [In()] int FileType, [In()] int PartNo, [In()] int PartsTotal);
}
