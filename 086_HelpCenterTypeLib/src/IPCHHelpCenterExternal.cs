/*
 * Declares managed views of three native COM interfaces: a favorites collection, a large object
 * that hands out a session, settings, helper objects, file streams, registry access and UI
 * actions, and a host with a single display method. No member has a managed body; each is marked
 * InternalCall, so the runtime forwards every call to the native object, sending strings as BSTRs
 * and loose values as VARIANTs. The favorites interface returns session items from Add, and
 * Rename, Move and Delete take those items back to identify entries. Event registration hands out
 * an int cookie that must later be passed back to unregister.
 */
namespace HelpCenterTypeLib {
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// The 4160 in TypeLibTypeAttribute is the TypeLibTypeFlags sum of FDual (0x40) and
    /// FDispatchable (0x1000). With no InterfaceType attribute, a ComImport interface is treated as
    /// dual, so early-bound calls go by vtable slot in declaration order. Inserting, removing or
    /// reordering a member shifts every later slot, and calls then reach the wrong native method.
    /// The GUID must match the native interface ID, or casting a COM object to this type throws
    /// InvalidCastException.
    /// </summary>
    [ComImport()]
    [GuidAttribute("FC7D9E31-3F9E-11D3-93C0-00C04F72DAF7")]
    [TypeLibTypeAttribute(4160)]
    public interface IPCHFavorites : HelpServiceTypeLib.IPCHCollection {
        
        /// <summary>
        /// This is redeclared even though the base collection interface is inherited. In .NET
        /// interop, a derived ComImport interface's vtable is laid out from the members it declares
        /// itself, so dropping these three base members would shift Add and everything after it.
        /// DispId -4 is DISPID_NEWENUM, and the custom marshaler wraps the native IEnumVARIANT in
        /// an IEnumerator so foreach can walk the favorites. The marshaler type is found at runtime
        /// by its assembly-qualified name.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispIdAttribute(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, " +
            "CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d" +
            "50a3a")]
        System.Collections.IEnumerator GetEnumerator();
        
        /// <summary>
        /// DispId 0 is DISPID_VALUE, which makes this the default member for late-bound callers.
        /// The element arrives as a VARIANT unpacked into a plain object, so callers cast it
        /// themselves. The native side decides what an out-of-range vIndex does; a failing HRESULT
        /// surfaces as a COMException.
        /// </summary>
        [DispIdAttribute(0)]
        object this[[In()] int vIndex] {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [DispIdAttribute(0)]
            [return: MarshalAs(UnmanagedType.Struct)]
            get;
        }
        
        /// <summary>
        /// Getter only, with no managed body, so every read goes to the native object and nothing
        /// is cached on the managed side.
        /// </summary>
        [DispIdAttribute(134283264)]
        int Count {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [DispIdAttribute(134283264)]
            get;
        }
        
        /// <summary>
        /// In COM interop, bool defaults to VARIANT_BOOL, which the runtime turns into true or
        /// false. A null string is sent as a null BSTR.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispIdAttribute(135268352)]
        bool IsDuplicate([In()] [MarshalAs(UnmanagedType.BStr)] string bstrURL);
        
        /// <summary>
        /// vTitle is an optional VARIANT, so the title may be left out. The returned session item
        /// is the value Rename, Move and Delete take to name an entry, so keep it if the entry will
        /// be changed later.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispIdAttribute(135268353)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IPCHHelpSessionItem Add([In()] [MarshalAs(UnmanagedType.BStr)] string bstrURL, [Optional()] [In()] [MarshalAs(UnmanagedType.Struct)] object vTitle);
        
        /// <summary>
        /// The new title comes first and the item second.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispIdAttribute(135268354)]
        void Rename([In()] [MarshalAs(UnmanagedType.BStr)] string bstrTitle, [In()] [MarshalAs(UnmanagedType.Interface)] IPCHHelpSessionItem pItem);
        
        /// <summary>
        /// pInsertBefore is the item that pItem is placed ahead of. Both cross as raw interface
        /// pointers, and the native side decides what a null pInsertBefore means.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispIdAttribute(135268355)]
        void Move([In()] [MarshalAs(UnmanagedType.Interface)] IPCHHelpSessionItem pInsertBefore, [In()] [MarshalAs(UnmanagedType.Interface)] IPCHHelpSessionItem pItem);
        
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispIdAttribute(135268356)]
        void Delete([In()] [MarshalAs(UnmanagedType.Interface)] IPCHHelpSessionItem pItem);
    }
    
    /// <summary>
    /// Uses the same dual layout flags as the favorites interface but has no base interface, so its
    /// slots start right after IDispatch. DispIds do not follow declaration order: ConnectToExpert
    /// carries a higher id than the two remote desktop factories declared after it. Late-bound
    /// callers resolve by DispId and early-bound callers by slot, so both must keep matching the
    /// native type library, each on its own.
    /// </summary>
    [ComImport()]
    [GuidAttribute("FC7D9E11-3F9E-11D3-93C0-00C04F72DAF7")]
    [TypeLibTypeAttribute(4160)]
    public interface IPCHHelpCenterExternal {
        
        /// <summary>
        /// Each getter from here through ExtraArgument crosses into native code on every read and
        /// wraps the returned interface pointer in a runtime callable wrapper.
        /// </summary>
        [DispIdAttribute(135266560)]
        IPCHHelpSession HelpSession {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [DispIdAttribute(135266560)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        [DispIdAttribute(135266561)]
        HelpServiceTypeLib.ISAFReg Channels {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [DispIdAttribute(135266561)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        [DispIdAttribute(135266562)]
        IPCHUserSettings2 UserSettings {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [DispIdAttribute(135266562)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        [DispIdAttribute(135266563)]
        HelpServiceTypeLib.IPCHSecurity Security {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [DispIdAttribute(135266563)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        [DispIdAttribute(135266564)]
        IPCHConnectivity Connectivity {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [DispIdAttribute(135266564)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        [DispIdAttribute(135266565)]
        HelpServiceTypeLib.IPCHTaxonomyDatabase Database {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [DispIdAttribute(135266565)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        [DispIdAttribute(135266566)]
        IPCHTextHelpers TextHelpers {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [DispIdAttribute(135266566)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// Comes back as a BSTR; a null BSTR arrives as a null string, so check for null before
        /// using it.
        /// </summary>
        [DispIdAttribute(135266567)]
        string ExtraArgument {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [DispIdAttribute(135266567)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }
        
        /// <summary>
        /// This property and the UI_ and WEB_ properties below return IUnknown, so callers get an
        /// untyped object. Casting it to a specific COM interface performs a QueryInterface, which
        /// throws InvalidCastException if the object lacks that interface.
        /// </summary>
        [DispIdAttribute(135266576)]
        object HelpViewer {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [DispIdAttribute(135266576)]
            [return: MarshalAs(UnmanagedType.IUnknown)]
            get;
        }
        
        [DispIdAttribute(135266577)]
        object UI_NavBar {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [DispIdAttribute(135266577)]
            [return: MarshalAs(UnmanagedType.IUnknown)]
            get;
        }
        
        [DispIdAttribute(135266578)]
        object UI_MiniNavBar {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [DispIdAttribute(135266578)]
            [return: MarshalAs(UnmanagedType.IUnknown)]
            get;
        }
        
        [DispIdAttribute(135266579)]
        object UI_Context {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [DispIdAttribute(135266579)]
            [return: MarshalAs(UnmanagedType.IUnknown)]
            get;
        }
        
        [DispIdAttribute(135266580)]
        object UI_Contents {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [DispIdAttribute(135266580)]
            [return: MarshalAs(UnmanagedType.IUnknown)]
            get;
        }
        
        [DispIdAttribute(135266581)]
        object UI_HHWindow {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [DispIdAttribute(135266581)]
            [return: MarshalAs(UnmanagedType.IUnknown)]
            get;
        }
        
        /// <summary>
        /// The DispIds jump from the UI_ group to this WEB_ group. The gap reflects the native ids,
        /// so renumbering to close it would break late-bound calls.
        /// </summary>
        [DispIdAttribute(135266584)]
        object WEB_Context {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [DispIdAttribute(135266584)]
            [return: MarshalAs(UnmanagedType.IUnknown)]
            get;
        }
        
        [DispIdAttribute(135266585)]
        object WEB_Contents {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [DispIdAttribute(135266585)]
            [return: MarshalAs(UnmanagedType.IUnknown)]
            get;
        }
        
        [DispIdAttribute(135266586)]
        object WEB_HHWindow {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [DispIdAttribute(135266586)]
            [return: MarshalAs(UnmanagedType.IUnknown)]
            get;
        }
        
        /// <summary>
        /// Registers the IDispatch passed in function under id with priority pri and returns an int
        /// cookie. A managed object passed here is exposed to native code through a COM callable
        /// wrapper. The cookie is the only value UnregisterEvents accepts, so it must be kept for
        /// as long as the registration should last.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispIdAttribute(135266592)]
        int RegisterEvents([In()] [MarshalAs(UnmanagedType.BStr)] string id, [In()] int pri, [In()] [MarshalAs(UnmanagedType.IDispatch)] object function);
        
        /// <summary>
        /// Takes the cookie from RegisterEvents. The native side decides what an unknown or
        /// repeated cookie does, and a failing HRESULT surfaces as a COMException.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispIdAttribute(135266593)]
        void UnregisterEvents([In()] int cookie);
        
        /// <summary>
        /// The CreateObject_ methods from here on return their objects marked MarshalAs Interface.
        /// Whatever the declared managed type, the pointer crosses as a COM interface and is
        /// wrapped for managed use.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispIdAttribute(135266608)]
        [return: MarshalAs(UnmanagedType.Interface)]
        HelpServiceTypeLib.IPCHSEManager CreateObject_SearchEngineMgr();
        
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispIdAttribute(135266609)]
        [return: MarshalAs(UnmanagedType.Interface)]
        HelpServiceTypeLib.SAFDataCollection CreateObject_DataCollection();
        
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispIdAttribute(135266610)]
        [return: MarshalAs(UnmanagedType.Interface)]
        HelpServiceTypeLib.SAFCabinet CreateObject_Cabinet();
        
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispIdAttribute(135266611)]
        [return: MarshalAs(UnmanagedType.Interface)]
        HelpServiceTypeLib.ISAFEncrypt CreateObject_Encryption();
        
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispIdAttribute(135266612)]
        [return: MarshalAs(UnmanagedType.Interface)]
        HelpServiceTypeLib.ISAFIncident CreateObject_Incident();
        
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispIdAttribute(135266613)]
        [return: MarshalAs(UnmanagedType.Interface)]
        HelpServiceTypeLib.ISAFChannel CreateObject_Channel([In()] [MarshalAs(UnmanagedType.BStr)] string bstrVendorID, [In()] [MarshalAs(UnmanagedType.BStr)] string bstrProductID);
        
        /// <summary>
        /// lTimeout is a 32-bit int, matching a COM long. The connection parameters and help blob
        /// both cross as BSTRs.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispIdAttribute(135266614)]
        [return: MarshalAs(UnmanagedType.Interface)]
        RDSSERVERHOSTLib.SAFRemoteDesktopSession CreateObject_RemoteDesktopSession([In()] int lTimeout, [In()] [MarshalAs(UnmanagedType.BStr)] string bstrConnectionParms, [In()] [MarshalAs(UnmanagedType.BStr)] string bstrUserHelpBlob);
        
        /// <summary>
        /// This sits between the factories with DispId 135266617, higher than the two methods after
        /// it. Its position in the list fixes its vtable slot, so it must stay here even though its
        /// id is out of sequence.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispIdAttribute(135266617)]
        int ConnectToExpert([In()] [MarshalAs(UnmanagedType.BStr)] string bstrExpertConnectParm, [In()] int lTimeout);
        
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispIdAttribute(135266615)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ISAFRDMLib.SAFRemoteDesktopManager CreateObject_RemoteDesktopManager();
        
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispIdAttribute(135266616)]
        [return: MarshalAs(UnmanagedType.Interface)]
        HelpServiceTypeLib.ISAFRemoteDesktopConnection CreateObject_RemoteDesktopConnection();
        
        /// <summary>
        /// The intercom client and server factories carry DispIds 135266619 and 135266620 and skip
        /// 135266618, so the ids must not be renumbered to close the gap.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispIdAttribute(135266619)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ISAFIntercomClient CreateObject_IntercomClient();
        
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispIdAttribute(135266620)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ISAFIntercomServer CreateObject_IntercomServer();
        
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispIdAttribute(135266621)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IPCHContextMenu CreateObject_ContextMenu();
        
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispIdAttribute(135266622)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IPCHPrintEngine CreateObject_PrintEngine();
        
        /// <summary>
        /// Returns the stream as IUnknown. CopyStreamToFile also takes IUnknown, so an object from
        /// this method or CreateFileAsStream can be passed to it without a cast.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispIdAttribute(135266640)]
        [return: MarshalAs(UnmanagedType.IUnknown)]
        object OpenFileAsStream([In()] [MarshalAs(UnmanagedType.BStr)] string bstrFilename);
        
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispIdAttribute(135266641)]
        [return: MarshalAs(UnmanagedType.IUnknown)]
        object CreateFileAsStream([In()] [MarshalAs(UnmanagedType.BStr)] string bstrFilename);
        
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispIdAttribute(135266642)]
        void CopyStreamToFile([In()] [MarshalAs(UnmanagedType.BStr)] string bstrFilename, [In()] [MarshalAs(UnmanagedType.IUnknown)] object stream);
        
        /// <summary>
        /// The result is a VARIANT_BOOL converted to bool. Like every member here, a failing
        /// HRESULT throws rather than returning false.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispIdAttribute(135266656)]
        bool NetworkAlive();
        
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispIdAttribute(135266657)]
        bool DestinationReachable([In()] [MarshalAs(UnmanagedType.BStr)] string bstrURL);
        
        /// <summary>
        /// vError is a VARIANT, so any boxed value can be passed; for example, a boxed int travels
        /// as VT_I4. The formatted text returns as a BSTR.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispIdAttribute(135266658)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string FormatError([In()] [MarshalAs(UnmanagedType.Struct)] object vError);
        
        /// <summary>
        /// Returns a VARIANT, so the managed type of the result depends on what the native side
        /// reads for bstrKey, and callers must check it before casting.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispIdAttribute(135266659)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object RegRead([In()] [MarshalAs(UnmanagedType.BStr)] string bstrKey);
        
        /// <summary>
        /// vKind is an optional VARIANT and can be left out. newVal is also a VARIANT, so the boxed
        /// managed type chosen for it decides the VARIANT type sent across.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispIdAttribute(135266660)]
        void RegWrite([In()] [MarshalAs(UnmanagedType.BStr)] string bstrKey, [In()] [MarshalAs(UnmanagedType.Struct)] object newVal, [Optional()] [In()] [MarshalAs(UnmanagedType.Struct)] object vKind);
        
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispIdAttribute(135266661)]
        void RegDelete([In()] [MarshalAs(UnmanagedType.BStr)] string bstrKey);
        
        /// <summary>
        /// Takes no arguments and returns nothing, so a failure shows only as a COMException.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispIdAttribute(135266672)]
        void Close();
        
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispIdAttribute(135266673)]
        void RefreshUI();
        
        /// <summary>
        /// window is passed as a VARIANT, so a COM object or a boxed value fits. fEvent and the
        /// result both cross as VARIANT_BOOL.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispIdAttribute(135266674)]
        bool Print([In()] [MarshalAs(UnmanagedType.Struct)] object window, [In()] bool fEvent);
        
        /// <summary>
        /// Both window and words are VARIANTs, so the native side decides which shapes it accepts,
        /// such as a single string or an array.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispIdAttribute(135266675)]
        void HighlightWords([In()] [MarshalAs(UnmanagedType.Struct)] object window, [In()] [MarshalAs(UnmanagedType.Struct)] object words);
        
        /// <summary>
        /// The result is a BSTR string, not a numeric code, so callers compare the returned text.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispIdAttribute(135266676)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string MessageBox([In()] [MarshalAs(UnmanagedType.BStr)] string bstrText, [In()] [MarshalAs(UnmanagedType.BStr)] string bstrKind);
        
        /// <summary>
        /// bstrTitle and bstrDefault both cross as BSTRs, and the result comes back as a BSTR
        /// string.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispIdAttribute(135266677)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string SelectFolder([In()] [MarshalAs(UnmanagedType.BStr)] string bstrTitle, [In()] [MarshalAs(UnmanagedType.BStr)] string bstrDefault);
    }
    
    /// <summary>
    /// Flagged dual and dispatchable by the same 4160 value. Its single method takes the first slot
    /// after IDispatch, so any member declared before it would move that slot.
    /// </summary>
    [ComImport()]
    [TypeLibTypeAttribute(4160)]
    [GuidAttribute("BF72E210-FA10-4BB5-A348-269D7615A520")]
    public interface IPCHHelpHost {
        
        /// <summary>
        /// Options is a VARIANT, so a boxed value or a COM object can be passed. URL crosses as a
        /// BSTR.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610743808)]
        void DisplayTopicFromURL([In()] [MarshalAs(UnmanagedType.BStr)] string URL, [In()] [MarshalAs(UnmanagedType.Struct)] object Options);
    }
}
