/*
 * Declares a runtime-callable wrapper for a COM messaging object: no member has a managed body,
 * because every method and accessor is extern with InternalCall, so the runtime forwards each call
 * through COM interop to the class registered under the attribute's GUID. The public virtual
 * members carry DispIds and form the surface seen through a class-typed reference. The explicit
 * IMsgrObject members repeat part of that surface and add its properties for callers holding that
 * interface. Events arrive through the DMsgrObjectEvents source interface. The file also defines
 * SSTATE, a five-value connection-state enum.
 */
namespace Messenger
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, Guid("F3A614DC-ABE0-11D2-A441-00C04F795683"), TypeLibType(TypeLibTypeFlags.FCanCreate), ClassInterface(ClassInterfaceType.None), ComSourceInterfaces("Messenger.DMsgrObjectEvents\0\0")]
    public partial class MsgrObjectClass : IMsgrObject2, MsgrObject, DMsgrObjectEvents_Event, IMsgrObject
    {
        /// <summary>
        /// The logon name is marshaled as a BSTR and the service as a COM interface pointer. The
        /// returned IMsgrUser is a COM object created on the unmanaged side, not by managed code.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(100)][return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IMsgrUser CreateUser([In, MarshalAs(UnmanagedType.BStr)] string bstrLogonName, [In, MarshalAs(UnmanagedType.Interface)] IMsgrService pService);
        /// <summary>
        /// Both strings travel as [In] BSTRs, so nothing the COM side does to them is copied back
        /// into the managed strings.
        /// </summary>
        [DispId(104), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Logon([In, MarshalAs(UnmanagedType.BStr)] string bstrUser, [In, MarshalAs(UnmanagedType.BStr)] string bstrPassword, [In, MarshalAs(UnmanagedType.Interface)] IMsgrService pService);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(105)]
        public virtual extern void Logoff();
        /// <summary>
        /// lCookie and mmtType are passed through unchanged. The sibling Accept and Cancel calls
        /// take the same user, cookie and MMSGTYPE arguments, which ties them to this invite.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(108)]
        public virtual extern int SendAppInvite([In, MarshalAs(UnmanagedType.Interface)] IMsgrUser pUser, [In] int lCookie, [In, MarshalAs(UnmanagedType.BStr)] string bstrAppGUID, [In, MarshalAs(UnmanagedType.BStr)] string bstrAppName, [In, MarshalAs(UnmanagedType.BStr)] string bstrAppURL, [In] int lInviteType, [In] MMSGTYPE mmtType);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(109)]
        public virtual extern int SendAppInviteAccept([In, MarshalAs(UnmanagedType.Interface)] IMsgrUser pUser, [In] int lCookie, [In] int lInviteType, [In] MMSGTYPE mmtType);
        /// <summary>
        /// hrReason is an int in HRESULT position, handed straight to the COM method as the
        /// cancellation reason.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(110)]
        public virtual extern int SendAppInviteCancel([In, MarshalAs(UnmanagedType.Interface)] IMsgrUser pUser, [In] int lCookie, [In] int hrReason, [In] MMSGTYPE mmtType);
        /// <summary>
        /// This setter and get_LocalOption share one DispId and are marked SpecialName, so together
        /// they form a single indexed COM property keyed by MLOCALOPTION. The object value is
        /// marshaled as a VARIANT (UnmanagedType.Struct), so its runtime type must be one a VARIANT
        /// can carry.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610743823), SpecialName]
        public virtual extern void set_LocalOption([In] MLOCALOPTION option, [In, MarshalAs(UnmanagedType.Struct)] object pvSetting);
        /// <summary>
        /// Returns the VARIANT for the given option, unboxed into whatever managed type the interop
        /// layer maps it to. Callers must cast the result.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1610743823), SpecialName][return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object get_LocalOption([In] MLOCALOPTION option);
        /// <summary>
        /// All five search fields are BSTRs. The int result is returned as the COM method produced
        /// it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(111)]
        public virtual extern int FindUser([In, MarshalAs(UnmanagedType.BStr)] string bstrFirstName, [In, MarshalAs(UnmanagedType.BStr)] string bstrLastName, [In, MarshalAs(UnmanagedType.BStr)] string bstrCity, [In, MarshalAs(UnmanagedType.BStr)] string bstrState, [In, MarshalAs(UnmanagedType.BStr)] string bstrCountry);
        /// <summary>
        /// lFindCookie and lFindIndex are plain ints, so a mismatched pair is caught only by the
        /// COM side, if at all.
        /// </summary>
        [DispId(112), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int SendInviteMail([In, MarshalAs(UnmanagedType.BStr)] string bstrEmailAddress, [In] int lFindCookie, [In] int lFindIndex, [In] int lLCID);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(113)]
        public virtual extern int RequestURLPost([In] MURLTYPE muType, [In, MarshalAs(UnmanagedType.BStr)] string bstrAdditionalInfo);
        /// <summary>
        /// vUser is marshaled as a VARIANT, so the caller may pass any value a VARIANT can hold.
        /// The session object comes back as a COM interface.
        /// </summary>
        [DispId(114), MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IMsgrIMSession CreateIMSession([In, MarshalAs(UnmanagedType.Struct)] object vUser);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(115)]
        public virtual extern void SessionRequestAccept([In, MarshalAs(UnmanagedType.Interface)] IMsgrIMSession pIMsgrIMSession, [In] int hrReason);
        [DispId(116), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SessionRequestCancel([In, MarshalAs(UnmanagedType.Interface)] IMsgrIMSession pIMsgrIMSession, [In] int hrReason);
        /// <summary>
        /// SpecialName marks this as a read-only indexed property getter keyed by MFOLDER. No
        /// matching setter is declared.
        /// </summary>
        [DispId(1610743833), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        public virtual extern int get_UnreadEmail([In] MFOLDER MFOLDER);
        [DispId(117), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int SendFileTransferInvite([In, MarshalAs(UnmanagedType.Interface)] IMsgrUser pUser, [In] int lCookie, [In, MarshalAs(UnmanagedType.BStr)] string bstrFilePath, [In] MMSGTYPE mmtType);
        [DispId(118), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int SendFileTransferInviteAccept([In, MarshalAs(UnmanagedType.Interface)] IMsgrUser pUser, [In] int lCookie, [In, MarshalAs(UnmanagedType.BStr)] string bstrFilePath, [In] MMSGTYPE mmtType);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(119)]
        public virtual extern int SendFileTransferInviteCancel([In, MarshalAs(UnmanagedType.Interface)] IMsgrUser pUser, [In] int lCookie, [In] int hrReason, [In] MMSGTYPE mmtType);
        [DispId(120), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int CancelFileTransfer([In, MarshalAs(UnmanagedType.Interface)] IMsgrUser pUser, [In] int lCookie, [In] int hrReason, [In] MMSGTYPE mmtType);
        /// <summary>
        /// Results come back only through the four out parameters; the method itself returns
        /// nothing. The file path arrives as a BSTR converted to a managed string, and the byte
        /// counts are 32-bit ints.
        /// </summary>
        [DispId(121), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void FileTransferStatus([In] int lCookie, [In, MarshalAs(UnmanagedType.Interface)] IMsgrUser pUser, out int plStatus, [MarshalAs(UnmanagedType.BStr)] out string pbstrFilePath, out int plTotalBytes, out int plBytesTransferred);
        /// <summary>
        /// Together with get_LocalProperty (same DispId), this forms an indexed property keyed by
        /// MUSERPROPERTY. Values cross as VARIANTs.
        /// </summary>
        [DispId(1610809349), SpecialName, MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void set_LocalProperty([In] MUSERPROPERTY ePropType, [In, MarshalAs(UnmanagedType.Struct)] object pvPropVal);
        [SpecialName, DispId(1610809349), MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object get_LocalProperty([In] MUSERPROPERTY ePropType);
        /// <summary>
        /// ePhoneType reuses the MUSERPROPERTY enum rather than a dedicated phone type, and is
        /// passed through as given.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(125)]
        public virtual extern int SendPage([In, MarshalAs(UnmanagedType.Interface)] IMsgrUser pUser, [In, MarshalAs(UnmanagedType.BStr)] string bstrMessage, [In] MUSERPROPERTY ePhoneType);
        /// <summary>
        /// Takes the same arguments as SendInviteMail, plus one BSTR of custom text appended last.
        /// </summary>
        [DispId(126), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int SendCustomInviteMail([In, MarshalAs(UnmanagedType.BStr)] string bstrEmailAddress, [In] int lFindCookie, [In] int lFindIndex, [In] int lLCID, [In, MarshalAs(UnmanagedType.BStr)] string bstrCustomText);

        /// <summary>
        /// The explicit IMsgrObject implementations below are reachable only through a reference
        /// typed as IMsgrObject. A call made through a MsgrObjectClass reference binds to the
        /// public virtual members above instead.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.Interface)]
        extern IMsgrUser IMsgrObject.CreateUser([In, MarshalAs(UnmanagedType.BStr)] string bstrLogonName, [In, MarshalAs(UnmanagedType.Interface)] IMsgrService pService);
        [MethodImpl(MethodImplOptions.InternalCall)]
        extern void IMsgrObject.Logon([In, MarshalAs(UnmanagedType.BStr)] string bstrUser, [In, MarshalAs(UnmanagedType.BStr)] string bstrPassword, [In, MarshalAs(UnmanagedType.Interface)] IMsgrService pService);
        [MethodImpl(MethodImplOptions.InternalCall)]
        extern void IMsgrObject.Logoff();
        /// <summary>
        /// Indexer taking an MLIST and returning an IMsgrUsers collection. It has a getter only and
        /// is declared here just as an explicit interface member.
        /// </summary>
        extern IMsgrUsers IMsgrObject.this[[In] MLIST MLIST] { [MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.Interface)] get; }
        extern string IMsgrObject.LocalLogonName { [MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.BStr)] get; }
        extern string IMsgrObject.LocalFriendlyName { [MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.BStr)] get; }
        /// <summary>
        /// LocalState, MessagePrivacy and Prompt are read-write properties declared here only as
        /// explicit IMsgrObject members, so code holding the class type must cast to IMsgrObject to
        /// use them.
        /// </summary>
        extern MSTATE IMsgrObject.LocalState { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)][param: In] set; }
        extern MMSGPRIVACY IMsgrObject.MessagePrivacy { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)][param: In] set; }
        extern MPROMPT IMsgrObject.Prompt { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)][param: In] set; }
        [MethodImpl(MethodImplOptions.InternalCall)]
        extern int IMsgrObject.SendAppInvite([In, MarshalAs(UnmanagedType.Interface)] IMsgrUser pUser, [In] int lCookie, [In, MarshalAs(UnmanagedType.BStr)] string bstrAppGUID, [In, MarshalAs(UnmanagedType.BStr)] string bstrAppName, [In, MarshalAs(UnmanagedType.BStr)] string bstrAppURL, [In] int lInviteType, [In] MMSGTYPE mmtType);
        [MethodImpl(MethodImplOptions.InternalCall)]
        extern int IMsgrObject.SendAppInviteAccept([In, MarshalAs(UnmanagedType.Interface)] IMsgrUser pUser, [In] int lCookie, [In] int lInviteType, [In] MMSGTYPE mmtType);
        [MethodImpl(MethodImplOptions.InternalCall)]
        extern int IMsgrObject.SendAppInviteCancel([In, MarshalAs(UnmanagedType.Interface)] IMsgrUser pUser, [In] int lCookie, [In] int hrReason, [In] MMSGTYPE mmtType);
        [MethodImpl(MethodImplOptions.InternalCall)]
        extern int IMsgrObject.FindUser([In, MarshalAs(UnmanagedType.BStr)] string bstrFirstName, [In, MarshalAs(UnmanagedType.BStr)] string bstrLastName, [In, MarshalAs(UnmanagedType.BStr)] string bstrCity, [In, MarshalAs(UnmanagedType.BStr)] string bstrState, [In, MarshalAs(UnmanagedType.BStr)] string bstrCountry);
        [MethodImpl(MethodImplOptions.InternalCall)]
        extern int IMsgrObject.SendInviteMail([In, MarshalAs(UnmanagedType.BStr)] string bstrEmailAddress, [In] int lFindCookie, [In] int lFindIndex, [In] int lLCID);
        [MethodImpl(MethodImplOptions.InternalCall)]
        extern int IMsgrObject.RequestURLPost([In] MURLTYPE muType, [In, MarshalAs(UnmanagedType.BStr)] string bstrAdditionalInfo);
        /// <summary>
        /// Read-only accessor returning the IMsgrIMSessions collection as a COM interface.
        /// </summary>
        extern IMsgrIMSessions IMsgrObject.IMSessions { [MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.Interface)] get; }
        [MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.Interface)]
        extern IMsgrIMSession IMsgrObject.CreateIMSession([In, MarshalAs(UnmanagedType.Struct)] object vUser);
        [MethodImpl(MethodImplOptions.InternalCall)]
        extern void IMsgrObject.SessionRequestAccept([In, MarshalAs(UnmanagedType.Interface)] IMsgrIMSession pIMsgrIMSession, [In] int hrReason);
        [MethodImpl(MethodImplOptions.InternalCall)]
        extern void IMsgrObject.SessionRequestCancel([In, MarshalAs(UnmanagedType.Interface)] IMsgrIMSession pIMsgrIMSession, [In] int hrReason);
        /// <summary>
        /// Read-only accessor returning the IMsgrServices collection as a COM interface.
        /// </summary>
        extern IMsgrServices IMsgrObject.Services { [MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.Interface)] get; }
    }

    /// <summary>
    /// Members have no explicit values, so they take 0 through 4 in declaration order. Inserting or
    /// reordering a member would shift every later number.
    /// </summary>
    public enum SSTATE
    {
        /// <summary>
        /// Value 0, which is also the default for an uninitialized SSTATE field.
        /// </summary>
        SSTATE_DISCONNECTED,
        SSTATE_CONNECTING,
        SSTATE_CONNECTED,
        SSTATE_DISCONNECTING,
        /// <summary>
        /// Value 4, the last member. No value above it is declared.
        /// </summary>
        SSTATE_ERROR
    }
}
