/*
 * Declares a COM interface that managed code uses to drive a messenger object: signing on and off,
 * creating users and instant-message sessions, sending and answering application and file-transfer
 * invitations, paging, invitation mail, and reading or setting local options and properties. Calls
 * through a COM object cast to this interface go straight to its native implementation, with
 * strings marshalled as BSTRs, interface arguments as COM interface pointers and object arguments
 * as VARIANTs. The invitation families share one argument shape: the accept and cancel forms take
 * the same IMsgrUser, integer lCookie and MMSGTYPE as the send form.
 */
namespace Messenger
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// The GUID is the interface identifier requested from the COM object when a reference is cast
    /// to this type; with no InterfaceType attribute the interface is treated as dual, so calls
    /// bind by method-table slot in declared order and members must not be reordered.
    /// </summary>
    [Guid("218CB455-20B6-11D2-8E17-0000F803A446"), TypeLibType((short) 0x40), ComImport]
    public interface IMsgrObject2 : IMsgrObject
    {
        /// <summary>
        /// The returned interface pointer comes back wrapped as a managed object, so the caller
        /// holds a COM reference to the new user.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(100)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IMsgrUser CreateUser([In, MarshalAs(UnmanagedType.BStr)] string bstrLogonName, [In, MarshalAs(UnmanagedType.Interface)] IMsgrService pService);
        /// <summary>
        /// Unlike IMsgrSP.Logon, this call names the service to sign on to; user and password both
        /// cross as BSTRs.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68)]
        void Logon([In, MarshalAs(UnmanagedType.BStr)] string bstrUser, [In, MarshalAs(UnmanagedType.BStr)] string bstrPassword, [In, MarshalAs(UnmanagedType.Interface)] IMsgrService pService);
        [DispId(0x69), MethodImpl(MethodImplOptions.InternalCall)]
        void Logoff();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6c)]
        int SendAppInvite([In, MarshalAs(UnmanagedType.Interface)] IMsgrUser pUser, [In] int lCookie, [In, MarshalAs(UnmanagedType.BStr)] string bstrAppGUID, [In, MarshalAs(UnmanagedType.BStr)] string bstrAppName, [In, MarshalAs(UnmanagedType.BStr)] string bstrAppURL, [In] int lInviteType, [In] MMSGTYPE mmtType);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6d)]
        int SendAppInviteAccept([In, MarshalAs(UnmanagedType.Interface)] IMsgrUser pUser, [In] int lCookie, [In] int lInviteType, [In] MMSGTYPE mmtType);
        /// <summary>
        /// hrReason is passed through as a raw 32-bit value, so a caller supplies an HRESULT-style
        /// code rather than an exception.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(110)]
        int SendAppInviteCancel([In, MarshalAs(UnmanagedType.Interface)] IMsgrUser pUser, [In] int lCookie, [In] int hrReason, [In] MMSGTYPE mmtType);
        /// <summary>
        /// set_LocalOption and get_LocalOption share one DispId, so late-bound callers see them as
        /// the put and get halves of a single LocalOption property indexed by MLOCALOPTION; C#
        /// calls them as plain methods. The boxed setting must be a type COM can turn into a
        /// VARIANT.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6002000f), SpecialName]
        void set_LocalOption([In] MLOCALOPTION option, [In, MarshalAs(UnmanagedType.Struct)] object pvSetting);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x6002000f)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_LocalOption([In] MLOCALOPTION option);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6f)]
        int FindUser([In, MarshalAs(UnmanagedType.BStr)] string bstrFirstName, [In, MarshalAs(UnmanagedType.BStr)] string bstrLastName, [In, MarshalAs(UnmanagedType.BStr)] string bstrCity, [In, MarshalAs(UnmanagedType.BStr)] string bstrState, [In, MarshalAs(UnmanagedType.BStr)] string bstrCountry);
        [DispId(0x70), MethodImpl(MethodImplOptions.InternalCall)]
        int SendInviteMail([In, MarshalAs(UnmanagedType.BStr)] string bstrEmailAddress, [In] int lFindCookie, [In] int lFindIndex, [In] int lLCID);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x71)]
        int RequestURLPost([In] MURLTYPE muType, [In, MarshalAs(UnmanagedType.BStr)] string bstrAdditionalInfo);
        /// <summary>
        /// The user is passed as a VARIANT, not an IMsgrUser pointer as in IMsgrSP.CreateIMSession,
        /// so the boxed value's type decides what the native side receives.
        /// </summary>
        [DispId(0x72), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IMsgrIMSession CreateIMSession([In, MarshalAs(UnmanagedType.Struct)] object vUser);
        [DispId(0x73), MethodImpl(MethodImplOptions.InternalCall)]
        void SessionRequestAccept([In, MarshalAs(UnmanagedType.Interface)] IMsgrIMSession pIMsgrIMSession, [In] int hrReason);
        [DispId(0x74), MethodImpl(MethodImplOptions.InternalCall)]
        void SessionRequestCancel([In, MarshalAs(UnmanagedType.Interface)] IMsgrIMSession pIMsgrIMSession, [In] int hrReason);
        /// <summary>
        /// Only a get_ accessor exists, so UnreadEmail is a read-only indexed property returning an
        /// int for the given MFOLDER value.
        /// </summary>
        [SpecialName, DispId(0x60020019), MethodImpl(MethodImplOptions.InternalCall)]
        int get_UnreadEmail([In] MFOLDER MFOLDER);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x75)]
        int SendFileTransferInvite([In, MarshalAs(UnmanagedType.Interface)] IMsgrUser pUser, [In] int lCookie, [In, MarshalAs(UnmanagedType.BStr)] string bstrFilePath, [In] MMSGTYPE mmtType);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x76)]
        int SendFileTransferInviteAccept([In, MarshalAs(UnmanagedType.Interface)] IMsgrUser pUser, [In] int lCookie, [In, MarshalAs(UnmanagedType.BStr)] string bstrFilePath, [In] MMSGTYPE mmtType);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x77)]
        int SendFileTransferInviteCancel([In, MarshalAs(UnmanagedType.Interface)] IMsgrUser pUser, [In] int lCookie, [In] int hrReason, [In] MMSGTYPE mmtType);
        [DispId(120), MethodImpl(MethodImplOptions.InternalCall)]
        int CancelFileTransfer([In, MarshalAs(UnmanagedType.Interface)] IMsgrUser pUser, [In] int lCookie, [In] int hrReason, [In] MMSGTYPE mmtType);
        /// <summary>
        /// All four results come back through out parameters; the native BSTR for the file path is
        /// converted to a managed string on return.
        /// </summary>
        [DispId(0x79), MethodImpl(MethodImplOptions.InternalCall)]
        void FileTransferStatus([In] int lCookie, [In, MarshalAs(UnmanagedType.Interface)] IMsgrUser pUser, out int plStatus, [MarshalAs(UnmanagedType.BStr)] out string pbstrFilePath, out int plTotalBytes, out int plBytesTransferred);
        /// <summary>
        /// Same put/get pairing as LocalOption: both accessors share one DispId and exchange a
        /// VARIANT keyed by MUSERPROPERTY.
        /// </summary>
        [DispId(0x60030005), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        void set_LocalProperty([In] MUSERPROPERTY ePropType, [In, MarshalAs(UnmanagedType.Struct)] object pvPropVal);
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030005)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_LocalProperty([In] MUSERPROPERTY ePropType);
        /// <summary>
        /// The phone type reuses the MUSERPROPERTY enum that keys LocalProperty.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x7d)]
        int SendPage([In, MarshalAs(UnmanagedType.Interface)] IMsgrUser pUser, [In, MarshalAs(UnmanagedType.BStr)] string bstrMessage, [In] MUSERPROPERTY ePhoneType);
        /// <summary>
        /// Same arguments as SendInviteMail, with bstrCustomText added last.
        /// </summary>
        [DispId(0x7e), MethodImpl(MethodImplOptions.InternalCall)]
        int SendCustomInviteMail([In, MarshalAs(UnmanagedType.BStr)] string bstrEmailAddress, [In] int lFindCookie, [In] int lFindIndex, [In] int lLCID, [In, MarshalAs(UnmanagedType.BStr)] string bstrCustomText);
    }
}
