/*
 * Declares the COM interop contracts through which managed code drives a messenger component: a
 * service you log on to, users, user collections and a web script manager. The runtime wraps each
 * COM object in a runtime callable wrapper typed by these interfaces. Every call crosses into the
 * component: strings go as BSTRs, object values as VARIANTs and interface arguments as interface
 * pointers, and no state is kept on the managed side. A typical path starts at a service, logs on,
 * builds users with CreateUser and reads or changes user lists through get_List, AddBuddy and
 * RemoveBuddy. Members must stay in declaration order, because for these early-bound interfaces
 * that order maps to vtable slots.
 */
namespace Messenger {
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    using System.Security;
    using System.Reflection;
    using System.Collections;
    
    
    /// <summary>
    ///The IMsgrSP2 interface is a second version of the IMsgrSP interface.
    ///</summary>
    [ComImportAttribute()]
    [GuidAttribute("E5B42159-AF2C-11D2-8D9D-0000F875C541")]
    public interface IMsgrSP2 : IMsgrSP {
        
        /// <summary>
        /// The getter returns a BSTR that the marshaler turns into a managed string and then frees,
        /// so callers get an ordinary string with no cleanup of their own.
        /// </summary>
        [DispId(1610743808)]
        string ServiceName {
            // InternalCall with no body means the runtime supplies the call stub, which goes
            // straight to the COM object's vtable slot for this accessor.
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }
        
        [DispId(1610743809)]
        string LogonName {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }
        
        /// <summary>
        /// The getter and setter share one DispId, which is how COM addresses a property get and
        /// put pair for late-bound callers.
        /// </summary>
        [DispId(1610743810)]
        string FriendlyName {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// Returned as a raw int, with no flag enum declared here to decode it.
        /// </summary>
        [DispId(1610743812)]
        int Capabilities {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get;
        }
        
        /// <summary>
        /// The enum crosses as its underlying integer, so its values must match the component's
        /// numbering.
        /// </summary>
        [DispId(1610743813)]
        MSVCSTATUS Status {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get;
        }
        
        /// <summary>
        /// PreserveSig is not set, so a failing HRESULT from the component surfaces as a managed
        /// exception rather than a return code.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void Logoff();
        
        /// <summary>
        /// Each search field is marshaled as its own BSTR, and a null string becomes a null BSTR.
        /// The int result is the COM method's out-value, not an HRESULT.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        int FindUser(
            [In()] 
            [MarshalAs(UnmanagedType.BStr)]
            string bstrFirstName, 
            [In()] 
            [MarshalAs(UnmanagedType.BStr)]
            string bstrLastName, 
            [In()] 
            [MarshalAs(UnmanagedType.BStr)]
            string bstrCity, 
            [In()] 
            [MarshalAs(UnmanagedType.BStr)]
            string bstrState, 
            [In()] 
            [MarshalAs(UnmanagedType.BStr)]
            string bstrCountry);
        
        /// <summary>
        /// Takes an address plus three ints passed by value. The pair named lFindCookie and
        /// lFindIndex sits beside FindUser, which is the only member shown that returns an int from
        /// a search.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        int SendInviteMail(
            [In()] 
            [MarshalAs(UnmanagedType.BStr)]
            string bstrEmailAddress, 
            [In()] 
            int lFindCookie, 
            [In()] 
            int lFindIndex, 
            [In()] 
            int lLCID);
        
        /// <summary>
        /// The MURLTYPE enum selects the request kind, and the extra string is passed through
        /// unchanged as a BSTR.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        int RequestURLPost(
            [In()] 
            MURLTYPE muType, 
            [In()] 
            [MarshalAs(UnmanagedType.BStr)]
            string bstrAdditionalInfo);
        
        /// <summary>
        /// IndexerName renames the indexer in metadata from Item to ProfileField. Values cross as
        /// VARIANTs, so the object must be a type the marshaler can put in a VARIANT.
        /// </summary>
        [DispId(1610743818)]
        [IndexerName("ProfileField")]
        object this[
            [In()] 
            MPFLFIELD MPFLFIELD] {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Struct)]
            get;
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.Struct)]
            set;
        }
        
        /// <summary>
        /// Both arguments are marshaled as BSTRs. Any failure reported by the component shows up as
        /// an exception, as with the other void methods here.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void Logon(
            [In()] 
            [MarshalAs(UnmanagedType.BStr)]
            string bstrUser, 
            [In()] 
            [MarshalAs(UnmanagedType.BStr)]
            string bstrPassword);
        
        /// <summary>
        /// The returned interface pointer is wrapped in a runtime callable wrapper. Casting it to
        /// IMsgrUser2 makes the runtime query the object for that interface, and the cast throws
        /// InvalidCastException if the object lacks it.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IMsgrUser CreateUser(
            [In()] 
            [MarshalAs(UnmanagedType.BStr)]
            string bstrLogonName);
        
        /// <summary>
        /// SpecialName plus the get_ prefix declares a parameterized property accessor as a plain
        /// method, because C# can only index the default indexer. The MLIST value picks which list
        /// comes back.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [SpecialName()]
        IMsgrUsers get_List(
            [In()] 
            MLIST MLIST);
        
        /// <summary>
        /// Getter and setter occupy consecutive vtable slots under one DispId, so they must not be
        /// split or reordered.
        /// </summary>
        [DispId(1610809347)]
        MMSGPRIVACY MessagePrivacy {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get;
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// Same get and put layout as MessagePrivacy, with the value crossing as the MPROMPT enum's
        /// integer.
        /// </summary>
        [DispId(1610809349)]
        MPROMPT Prompt {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get;
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// Sets the local user's state through the MSTATE enum, the same type that IMsgrUser.State
        /// reports for other users.
        /// </summary>
        [DispId(1610809351)]
        MSTATE LocalState {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get;
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// The MLIST argument names the target list, the same selector used by get_List.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void AddBuddy(
            [In()]
            [MarshalAs(UnmanagedType.Interface)]
            IMsgrUser pBuddy, 
            [In()] 
            MLIST MLIST);
        
        /// <summary>
        /// Mirrors AddBuddy: the same user and list arguments, in the same order.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void RemoveBuddy(
            [In()]
            [MarshalAs(UnmanagedType.Interface)]
IMsgrUser pBuddy, 
            [In()] 
            MLIST MLIST);
        
        /// <summary>
        /// The user is passed as an interface pointer, so it should be an object obtained from the
        /// component, such as one returned by CreateUser.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IMsgrIMSession CreateIMSession(
            [In()] 
            [MarshalAs(UnmanagedType.Interface)]
            IMsgrUser pUser);
        
        /// <summary>
        /// Returns the component's session collection wrapped as IMsgrIMSessions.
        /// </summary>
        [DispId(1610809356)]
        IMsgrIMSessions IMSessions {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// The address comes back packed in a single int, and its byte order is not defined here.
        /// </summary>
        [DispId(1610874880)]
        int LocalIPAddress {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            get;
        }
        
        /// <summary>
        /// This setter and the get_LocalProperty method below form one named property indexed by
        /// MUSERPROPERTY. The value goes as a VARIANT.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialName()]
        void set_LocalProperty(
            [In()] 
            MUSERPROPERTY ePropType, 
            [In()] 
            [MarshalAs(UnmanagedType.Struct)]
            object pvPropVal);
        
        /// <summary>
        /// The counterpart getter reads a VARIANT for the given property type. What the object
        /// holds depends on ePropType.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialName()]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_LocalProperty(
            [In()] 
            MUSERPROPERTY ePropType);
        
        /// <summary>
        /// ePhoneType reuses the MUSERPROPERTY enum to pick which of the user's numbers receives
        /// the message.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        int SendPage(
            [In()] 
            [MarshalAs(UnmanagedType.Interface)]
            IMsgrUser pUser, 
            [In()] 
            [MarshalAs(UnmanagedType.BStr)]
            string bstrMessage, 
            [In()] 
            MUSERPROPERTY ePhoneType);
        
        /// <summary>
        /// Same leading arguments, in the same order, as SendInviteMail, plus a trailing custom
        /// text BSTR.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        int SendCustomInviteMail(
            [In()] 
            [MarshalAs(UnmanagedType.BStr)]
            string bstrEmailAddress, 
            [In()] 
            int lFindCookie, 
            [In()] 
            int lFindIndex, 
            [In()] 
            int lLCID, 
            [In()] 
            [MarshalAs(UnmanagedType.BStr)]
            string bstrCustomText);
    }
    
    /// <summary>
    /// The IMsgrService interface represents a messenger service.
    /// </summary>
    [ComImportAttribute()]
    [GuidAttribute("659ECAD9-A5C0-11D2-A440-00C04F795683")]
    [TypeLibTypeAttribute(((short)(64)))]
    public interface IMsgrService {
        
        /// <summary>
        /// This interface repeats DispId on each accessor as well as on the property. The values
        /// match those of IMsgrSP2's same-named members.
        /// </summary>
        [DispId(1610743808)]
        string ServiceName {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispId(1610743808)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }
        
        [DispId(1610743809)]
        string LogonName {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispId(1610743809)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }
        
        [DispId(1610743810)]
        string FriendlyName {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispId(1610743810)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispId(1610743810)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }
        
        [DispId(1610743812)]
        int Capabilities {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispId(1610743812)]
            get;
        }
        
        [DispId(1610743813)]
        MSVCSTATUS Status {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispId(1610743813)]
            get;
        }
        
        /// <summary>
        /// Logoff has the same DispId sequence position here as in IMsgrSP2, so late-bound calls
        /// reach it the same way on either interface.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispId(1610743814)]
        void Logoff();
        
        /// <summary>
        /// The five search strings are marshaled exactly as in IMsgrSP2.FindUser.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispId(1610743815)]
        int FindUser(
            [In()] 
            [MarshalAs(UnmanagedType.BStr)]
            string bstrFirstName, 
            [In()] 
            [MarshalAs(UnmanagedType.BStr)]
            string bstrLastName, 
            [In()] 
            [MarshalAs(UnmanagedType.BStr)]
            string bstrCity, 
            [In()] 
            [MarshalAs(UnmanagedType.BStr)]
            string bstrState, 
            [In()] 
            [MarshalAs(UnmanagedType.BStr)]
            string bstrCountry);
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispId(1610743816)]
        int SendInviteMail(
            [In()] 
            [MarshalAs(UnmanagedType.BStr)]
            string bstrEmailAddress, 
            [In()] 
            int lFindCookie, 
            [In()] 
            int lFindIndex, 
            [In()] 
            int lLCID);
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispId(1610743817)]
        int RequestURLPost(
            [In()] 
            MURLTYPE muType, 
            [In()] 
            [MarshalAs(UnmanagedType.BStr)]
            string bstrAdditionalInfo);
        
        /// <summary>
        /// The ProfileField indexer keyed by MPFLFIELD. The parameter shares its type's name, and
        /// callers pass an enum value.
        /// </summary>
        [DispId(1610743818)]
        [IndexerName("ProfileField")]
        object this[
            [In()] 
            MPFLFIELD MPFLFIELD] {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispId(1610743818)]
            [return: MarshalAs(UnmanagedType.Struct)]
            get;
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispId(1610743818)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.Struct)]
            set;
        }
    }
    
    /// <summary>
    /// This interface represents a collection of IMsgrService objects.
    /// </summary>
    [DefaultMemberAttribute("Item")]
    [ComImportAttribute()]
    [GuidAttribute("659ECAD8-A5C0-11D2-A440-00C04F795683")]
    [TypeLibTypeAttribute(((short)(64)))]
    public interface IMsgrServices : IEnumerable {
        
        /// <summary>
        /// A settable interface property, so a caller can assign one of the collection's own
        /// services as the primary one.
        /// </summary>
        [DispId(1610743808)]
        IMsgrService PrimaryService {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispId(1610743808)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispId(1610743808)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.Interface)]
            set;
        }
        
        /// <summary>
        /// Count is read from the component on each access rather than cached.
        /// </summary>
        [DispId(1610743810)]
        int Count {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispId(1610743810)]
            get;
        }
        
        /// <summary>
        /// DispId(0) marks Item as the COM default member, and DefaultMemberAttribute names it as
        /// the default for reflection and late-bound languages.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispId(0)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IMsgrService Item(
            [In()] 
            int Index);
        
        /// <summary>
        /// The custom marshaler adapts the COM IEnumVARIANT returned under DISPID_NEWENUM (-4) to a
        /// managed IEnumerator, which is what lets foreach walk the collection. TypeLibFunc flag 1
        /// marks the method restricted, as enumerator members usually are.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, 
            MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        [DispId(-4)]
        [TypeLibFuncAttribute(((short)(1)))]
        System.Collections.IEnumerator GetEnumerator();
    }
    
    /// <summary>
    /// This interface represents a messenger user.
    /// </summary>
    [ComImportAttribute()]
    [TypeLibTypeAttribute(((short)(64)))]
    [GuidAttribute("218CB453-20B6-11D2-8E17-0000F803A446")]
    public interface IMsgrUser {
        
        /// <summary>
        /// The user's display name, readable and writable through one DispId.
        /// </summary>
        [DispId(1610743808)]
        string FriendlyName {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispId(1610743808)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispId(1610743808)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }
        
        [DispId(1610743810)]
        string EmailAddress {
            // EmailAddress has a getter only, so it is read-only from managed code.
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispId(1610743810)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }
        
        [DispId(1610743811)]
        MSTATE State {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispId(1610743811)]
            get;
        }
        
        [DispId(1610743812)]
        string LogonName {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispId(1610743812)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }
        
        /// <summary>
        /// Carries an explicit low DispId of 101, unlike the generated ids of the properties. The
        /// int result is the method's out-value.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispId(101)]
        int SendText(
            [In()] 
            [MarshalAs(UnmanagedType.BStr)]
            string bstrMsgHeader, 
            [In()] 
            [MarshalAs(UnmanagedType.BStr)]
            string bstrMsgText, 
            [In()] 
            MMSGTYPE mmtType);
        
        /// <summary>
        /// Gives the user's owning service, wrapped as IMsgrService.
        /// </summary>
        [DispId(1610743814)]
        IMsgrService Service {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispId(1610743814)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
    }
    
    /// <summary>
    /// This interface represents an extended messenger user.
    /// </summary>
    [ComImportAttribute()]
    [TypeLibTypeAttribute(((short)(64)))]
    [GuidAttribute("218CB456-20B6-11D2-8E17-0000F803A446")]
    public interface IMsgrUser2 : IMsgrUser {
        
        /// <summary>
        /// The base members are redeclared with new and the same DispIds. COM interop builds this
        /// interface's vtable only from its own declarations, so the inherited slots must be
        /// repeated first and in the base's order.
        /// </summary>
        [DispId(1610743808)]
        new string FriendlyName {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispId(1610743808)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispId(1610743808)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }
        
        [DispId(1610743810)]
        new string EmailAddress {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispId(1610743810)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }
        
        [DispId(1610743811)]
        new MSTATE State {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispId(1610743811)]
            get;
        }
        
        [DispId(1610743812)]
        new string LogonName {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispId(1610743812)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispId(101)]
        new int SendText(
            [In()] 
            [MarshalAs(UnmanagedType.BStr)]
            string bstrMsgHeader, 
            [In()] 
            [MarshalAs(UnmanagedType.BStr)]
            string bstrMsgText, 
            [In()] 
            MMSGTYPE mmtType);
        
        [DispId(1610743814)]
        new IMsgrService Service {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispId(1610743814)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// Members added after the redeclared base slots. The Property indexer keyed by
        /// MUSERPROPERTY exchanges VARIANT values.
        /// </summary>
        [DispId(1610809344)]
        [IndexerName("Property")]
        object this[
            [In()] 
            MUSERPROPERTY ePropType] {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispId(1610809344)]
            [return: MarshalAs(UnmanagedType.Struct)]
            get;
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispId(1610809344)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.Struct)]
            set;
        }
    }
    
    /// <summary>
    /// This interface represents a collection of IMsgrUser objects.
    /// </summary>
    [DefaultMemberAttribute("Item")]
    [ComImportAttribute()]
    [TypeLibTypeAttribute(((short)(64)))]
    [GuidAttribute("218CB454-20B6-11D2-8E17-0000F803A446")]
    public interface IMsgrUsers : IEnumerable {
        
        /// <summary>
        /// Count for the user collection, read live from the component.
        /// </summary>
        [DispId(1610743808)]
        int Count {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispId(1610743808)]
            get;
        }
        
        /// <summary>
        /// The default member under DispId(0), fetching one user by index.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispId(0)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IMsgrUser Item(
            [In()] 
            int Index);
        
        /// <summary>
        /// Add and Remove take interface pointers from the component and carry explicit DispIds 100
        /// and 101.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispId(100)]
        void Add(
            [In()] 
            [MarshalAs(UnmanagedType.Interface)]
            IMsgrUser pUser);
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispId(101)]
        void Remove(
            [In()] 
            [MarshalAs(UnmanagedType.Interface)]
            IMsgrUser pUser);
        
        /// <summary>
        /// Enumerates users through the same IEnumVARIANT-to-IEnumerator marshaler, so foreach over
        /// IMsgrUsers yields IMsgrUser wrappers as objects.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, 
            MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        [DispId(-4)]
        [TypeLibFuncAttribute(((short)(1)))]
        System.Collections.IEnumerator GetEnumerator();
    }
    
    /// <summary>
    /// The IMsgrWebScriptManager interface.
    /// </summary>
    [ComImportAttribute()]
    [GuidAttribute("CB643558-61CD-42B2-A9A5-496A7884AD61")]
    [TypeLibTypeAttribute(((short)(64)))]
    public interface IMsgrWebScriptManager {
        
        /// <summary>
        /// Returned as a bare IDispatch object with no typed interface, so it can only be used
        /// through late binding, such as dynamic or reflection.
        /// </summary>
        [DispId(1610743808)]
        object PassportClient {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispId(1610743808)]
            [return: MarshalAs(UnmanagedType.IDispatch)]
            get;
        }

        /// <summary>
        /// Also a late-bound IDispatch object, exposed as a getter only.
        /// </summary>
        [DispId(1610743809)]
        object MsgrHost
        {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispId(1610743809)]
            [return: MarshalAs(UnmanagedType.IDispatch)]
            get;
        }
    }
}
