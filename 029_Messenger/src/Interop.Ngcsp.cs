/*
 * Declares the COM interface of a messenger service object: identity and status properties,
 * sign-on and sign-off, contact lists, privacy and prompt settings, user search, profile fields
 * and instant-message sessions. It extends IMsgrService, and calls go to the native implementation
 * with strings as BSTRs and object values as VARIANTs. Unlike IMsgrObject2, its members take no
 * service argument, so Logon needs only a user and password and CreateUser only a logon name.
 */
namespace Messenger
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Without an InterfaceType attribute the interface is dual, so property accessors and methods
    /// occupy method-table slots in declaration order and must keep that order.
    /// </summary>
    [Guid("E5B42158-AF2C-11D2-8D9D-0000F875C541"), ComImport]
    public interface IMsgrSP : IMsgrService
    {
        /// <summary>
        /// ServiceName, LogonName, Capabilities and Status have getters only, so they cannot be
        /// assigned from managed code.
        /// </summary>
        [DispId(0x60020000)]
        string ServiceName
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }
        [DispId(0x60020001)]
        string LogonName
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }
        /// <summary>
        /// FriendlyName is the only string property here with a setter; the new name is sent as a
        /// BSTR.
        /// </summary>
        [DispId(0x60020002)]
        string FriendlyName
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In, MarshalAs(UnmanagedType.BStr)]
            set;
        }
        [DispId(0x60020004)]
        int Capabilities
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }
        [DispId(0x60020005)]
        MSVCSTATUS Status
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }
        /// <summary>
        /// Methods from here on carry no DispId attribute but are still reached through their
        /// method-table slots.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Logoff();
        [MethodImpl(MethodImplOptions.InternalCall)]
        int FindUser([In, MarshalAs(UnmanagedType.BStr)] string bstrFirstName, [In, MarshalAs(UnmanagedType.BStr)] string bstrLastName, [In, MarshalAs(UnmanagedType.BStr)] string bstrCity, [In, MarshalAs(UnmanagedType.BStr)] string bstrState, [In, MarshalAs(UnmanagedType.BStr)] string bstrCountry);
        [MethodImpl(MethodImplOptions.InternalCall)]
        int SendInviteMail([In, MarshalAs(UnmanagedType.BStr)] string bstrEmailAddress, [In] int lFindCookie, [In] int lFindIndex, [In] int lLCID);
        [MethodImpl(MethodImplOptions.InternalCall)]
        int RequestURLPost([In] MURLTYPE muType, [In, MarshalAs(UnmanagedType.BStr)] string bstrAdditionalInfo);
        /// <summary>
        /// IndexerName makes this indexer visible to other languages as a property named
        /// ProfileField; reading or writing sp[field] sends the MPFLFIELD key and a VARIANT value
        /// to the native get or put.
        /// </summary>
        [IndexerName("ProfileField"), DispId(0x6002000a)]
        object this[[In] MPFLFIELD MPFLFIELD]
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Struct)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In, MarshalAs(UnmanagedType.Struct)]
            set;
        }
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Logon([In, MarshalAs(UnmanagedType.BStr)] string bstrUser, [In, MarshalAs(UnmanagedType.BStr)] string bstrPassword);
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        IMsgrUser CreateUser([In, MarshalAs(UnmanagedType.BStr)] string bstrLogonName);
        /// <summary>
        /// A SpecialName accessor for an indexed List property, called from C# as a method; the
        /// MLIST argument selects which IMsgrUsers collection is returned.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        IMsgrUsers get_List([In] MLIST MLIST);
        /// <summary>
        /// MessagePrivacy, Prompt and LocalState each have a getter and setter that exchange their
        /// enum value directly, with no VARIANT wrapping.
        /// </summary>
        [DispId(0x60030003)]
        MMSGPRIVACY MessagePrivacy
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            set;
        }
        [DispId(0x60030005)]
        MPROMPT Prompt
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            set;
        }
        [DispId(0x60030007)]
        MSTATE LocalState
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            set;
        }
        /// <summary>
        /// AddBuddy and RemoveBuddy take the same MLIST selector that get_List reads.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void AddBuddy([In, MarshalAs(UnmanagedType.Interface)] IMsgrUser pBuddy, [In] MLIST MLIST);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void RemoveBuddy([In, MarshalAs(UnmanagedType.Interface)] IMsgrUser pBuddy, [In] MLIST MLIST);
        /// <summary>
        /// Takes an IMsgrUser pointer, whereas IMsgrObject2.CreateIMSession takes a VARIANT.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IMsgrIMSession CreateIMSession([In, MarshalAs(UnmanagedType.Interface)] IMsgrUser pUser);
        /// <summary>
        /// Read-only; the session collection comes back as a wrapped COM interface.
        /// </summary>
        [DispId(0x6003000c)]
        IMsgrIMSessions IMSessions
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
    }
}
