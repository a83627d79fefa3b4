/*
 * Declares three COM dual interfaces so managed code can call a native COM object either
 * early-bound through its vtable or late-bound through IDispatch. Each interface is matched to the
 * native one by its Guid, and each member by two things: its DispId for late-bound calls, and its
 * declaration order for the vtable slot. The first two interfaces refer to each other: the
 * playlist interface returns and accepts IWMPMedia pointers, and IWMPMedia.isMemberOf accepts an
 * IWMPPlaylist. Every member is InternalCall with no managed body, so each call goes to the native
 * object, with strings crossing as BSTRs.
 */
namespace WMPUI {
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// ComImport with this Guid makes the runtime treat the interface as the native one with that
    /// IID. Casting a COM object to it runs QueryInterface for that IID and throws
    /// InvalidCastException if the object lacks it. With no InterfaceType attribute the interface
    /// defaults to dual, so its first member takes vtable slot 7, after the three IUnknown and four
    /// IDispatch slots.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("D5F0F4F1-130C-11D3-B14E-00C04F79FAA6")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public interface IWMPPlaylist {
        
        /// <summary>
        /// Slot 7. Later slots follow declaration order, with each getter before its setter: name
        /// get 8, name set 9, attributeCount 10, attributeName 11, get_item 12, and so on up to
        /// moveItem at 20. Inserting, removing or reordering a member shifts every later slot, and
        /// early-bound calls then reach the wrong native method.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(201)]
        int count { [System.Runtime.InteropServices.DispIdAttribute(201), System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }
        
        /// <summary>
        /// Marshaled as a BSTR both ways. On set, the marshaler builds a BSTR from the string and
        /// frees it after the call. On get, it copies the returned BSTR into a new string and frees
        /// the native one. A null string crosses as a null BSTR.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(202)]
        string name { [System.Runtime.InteropServices.DispIdAttribute(202), System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] get; [System.Runtime.InteropServices.DispIdAttribute(202), System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: System.Runtime.InteropServices.In()] [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] set; }
        
        /// <summary>
        /// DispIds matter only to late-bound IDispatch callers, so they need not follow declaration
        /// order. Here 201, 202, 210 and 211 are followed by 212 and then 203, while the slots
        /// still run 7 through 13.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(210)]
        int attributeCount { [System.Runtime.InteropServices.DispIdAttribute(210), System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }
        
        /// <summary>
        /// IndexerName makes the runtime see this indexer as a property getter named attributeName
        /// instead of Item, while C# callers still write playlist[i]. C# allows only one indexer
        /// name per type, and this indexer takes it.
        /// </summary>
        [System.Runtime.CompilerServices.IndexerNameAttribute("attributeName")]
        [System.Runtime.InteropServices.DispIdAttribute(211)]
        string this[[System.Runtime.InteropServices.In()] int lIndex] { [System.Runtime.InteropServices.DispIdAttribute(211), System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] get; }
        
        /// <summary>
        /// Because attributeName already holds the interface's only indexer name, this parametrized
        /// getter is declared as a SpecialName method, and C# code calls get_item(i) directly. The
        /// returned interface pointer is wrapped in a runtime callable wrapper typed as IWMPMedia,
        /// and a null pointer becomes null.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(212)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        IWMPMedia get_item(int lIndex);
        
        /// <summary>
        /// The argument has no In attribute, but a string passed by value is input-only by default,
        /// so it marshals the same way as the In-marked strings elsewhere. It sits in slot 13
        /// despite its lower DispId.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(203)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        string getItemInfo([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrName);
        
        /// <summary>
        /// Both strings become temporary BSTRs that are freed after the call. As with every member
        /// here, a failing HRESULT is turned into a thrown exception rather than returned, since
        /// none of the members uses PreserveSig.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(204)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void setItemInfo(
                    [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrName, 
                    [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrValue);
        
        /// <summary>
        /// Another SpecialName method standing in for a parametrized property. The bool result uses
        /// the COM-interface default of VARIANT_BOOL, so a native VARIANT_FALSE (0) reads as false
        /// and any nonzero value, such as VARIANT_TRUE (-1), reads as true.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(213)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        bool get_isIdentical([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IWMPPlaylist pIWMPPlaylist);
        
        /// <summary>
        /// Takes no arguments. Any failure reported by the native object arrives as an exception,
        /// because there is no return value to inspect.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(205)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void clear();
        
        /// <summary>
        /// lIndex is a 32-bit int passed by value. Nothing in this declaration checks its range, so
        /// an out-of-range index is judged only by the native object and surfaces as whatever
        /// exception its HRESULT maps to.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(206)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void insertItem([System.Runtime.InteropServices.In()] int lIndex, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IWMPMedia pIWMPMedia);
        
        /// <summary>
        /// If the argument is a runtime callable wrapper, its native IWMPMedia pointer is passed
        /// on; a null argument sends a null pointer.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(207)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void appendItem([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IWMPMedia pIWMPMedia);
        
        /// <summary>
        /// The item is identified by interface pointer rather than by index. Within this interface,
        /// get_item is the member that returns such a pointer for a given index.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(208)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void removeItem([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IWMPMedia pIWMPMedia);
        
        /// <summary>
        /// Both ints lack In attributes, but value-type parameters are input-only regardless. As
        /// the last member declared, it takes slot 20, the highest slot in this interface.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(209)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void moveItem(int lIndexOld, int lIndexNew);
    }

    /// <summary>
    /// Second dual interface, imported by its own IID. Its vtable also starts at slot 7, and it is
    /// tied to IWMPPlaylist in both directions through get_item, insertItem, appendItem, removeItem
    /// and isMemberOf.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("94D55E95-3FAC-11D3-B155-00C04F79FAA6")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public interface IWMPMedia {
        
        /// <summary>
        /// Keyed by another IWMPMedia, so C# reads it as media[other] and gets a bool. IndexerName
        /// exposes the getter as isIdentical. Its DispId 763 is out of numeric order, but because
        /// it is declared first it occupies slot 7, followed by sourceURL at 8 and the name getter
        /// and setter at 9 and 10.
        /// </summary>
        [System.Runtime.CompilerServices.IndexerNameAttribute("isIdentical")]
        [System.Runtime.InteropServices.DispIdAttribute(763)]
        bool this[[System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IWMPMedia pIWMPMedia] { [System.Runtime.InteropServices.DispIdAttribute(763), System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }
        
        /// <summary>
        /// Getter only, so assigning it from C# does not compile; the native object receives no put
        /// call through this declaration.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(751)]
        string sourceURL { [System.Runtime.InteropServices.DispIdAttribute(751), System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] get; }
        
        /// <summary>
        /// The getter and setter share DispId 764. IDispatch tells them apart by the property-get
        /// and property-put invoke flags, not by the id.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(764)]
        string name { [System.Runtime.InteropServices.DispIdAttribute(764), System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] get; [System.Runtime.InteropServices.DispIdAttribute(764), System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: System.Runtime.InteropServices.In()] [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] set; }
        
        /// <summary>
        /// Slot 11. Width and height are separate native calls, and nothing here reads them
        /// together as one snapshot.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(752)]
        int imageSourceWidth { [System.Runtime.InteropServices.DispIdAttribute(752), System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }
        
        /// <summary>
        /// Slot 12; a plain 32-bit int with no conversion.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(753)]
        int imageSourceHeight { [System.Runtime.InteropServices.DispIdAttribute(753), System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }
        
        /// <summary>
        /// Slot 13. getMarkerTime and getMarkerName take a MarkerNum that this declaration does not
        /// check against markerCount.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(754)]
        int markerCount { [System.Runtime.InteropServices.DispIdAttribute(754), System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }
        
        /// <summary>
        /// The double return crosses as an 8-byte value with no conversion.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(755)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        double getMarkerTime([System.Runtime.InteropServices.In()] int MarkerNum);
        
        /// <summary>
        /// The returned BSTR is copied into a managed string and then freed by the marshaler.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(756)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        string getMarkerName([System.Runtime.InteropServices.In()] int MarkerNum);
        
        /// <summary>
        /// Slot 16. durationString below is an independent call in slot 17, so the two values come
        /// from separate native reads.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(757)]
        double duration { [System.Runtime.InteropServices.DispIdAttribute(757), System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }
        
        /// <summary>
        /// Read-only BSTR property; a null BSTR from the native side becomes a null string.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(758)]
        string durationString { [System.Runtime.InteropServices.DispIdAttribute(758), System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] get; }
        
        /// <summary>
        /// Unlike IWMPPlaylist, where attribute names are read through the attributeName indexer,
        /// this interface reads them through the getAttributeName method. Callers therefore write
        /// playlist[i] for one interface and media.getAttributeName(i) for the other.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(759)]
        int attributeCount { [System.Runtime.InteropServices.DispIdAttribute(759), System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }
        
        /// <summary>
        /// Slot 19. Takes an int index with no range check in this declaration.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(760)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        string getAttributeName([System.Runtime.InteropServices.In()] int lIndex);
        
        /// <summary>
        /// Here the In attribute is written out explicitly, but the marshaling is the same as for
        /// the un-annotated string in IWMPPlaylist.getItemInfo.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(761)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        string getItemInfo([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrItemName);
        
        /// <summary>
        /// Slot 21. Both strings are marshaled to temporary BSTRs and released after the call
        /// returns.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(762)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void setItemInfo(
                    [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrItemName, 
                    [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrVal);
        
        /// <summary>
        /// Slot 22. This is the only lookup in the interface keyed by an int instead of a string.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(765)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        string getItemInfoByAtom([System.Runtime.InteropServices.In()] int lAtom);
        
        /// <summary>
        /// Slot 23. Passes an IWMPPlaylist pointer and returns a VARIANT_BOOL-marshaled bool; this
        /// is the reverse link from media to playlist.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(766)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool isMemberOf([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IWMPPlaylist pPlaylist);
        
        /// <summary>
        /// Slot 24, the last in IWMPMedia. It takes a BSTR name and returns a bool.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(767)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool isReadOnlyItem([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrItemName);
    }

    /// <summary>
    /// Third dual interface, standalone: nothing here uses it as a parameter or return type. Its
    /// DispIds 2000 to 2020 rise in declaration order, so its slots are easy to trace: id at 7,
    /// elementType at 8, then getter and setter pairs starting with left at 9 and 10.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("21D077C1-4BAA-11D3-BD45-00C04F6EA5AE")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public interface IWMPObjectExtendedProps {
        
        /// <summary>
        /// Read-only BSTR in slot 7; the native BSTR is freed after it is copied into a new string.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2000)]
        string id { [System.Runtime.InteropServices.DispIdAttribute(2000), System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] get; }
        
        /// <summary>
        /// Slot 8, read-only; the last getter-only property before the read-write pairs begin.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2001)]
        string elementType { [System.Runtime.InteropServices.DispIdAttribute(2001), System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] get; }
        
        /// <summary>
        /// Getter in slot 9, setter in slot 10. The setter's In attribute matches the default for
        /// an int passed by value.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2002)]
        int left { [System.Runtime.InteropServices.DispIdAttribute(2002), System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.InteropServices.DispIdAttribute(2002), System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: System.Runtime.InteropServices.In()] set; }
        
        /// <summary>
        /// Slots 11 and 12. Nothing here checks the int written to this property; any value is
        /// forwarded to the native object.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2003)]
        int top { [System.Runtime.InteropServices.DispIdAttribute(2003), System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.InteropServices.DispIdAttribute(2003), System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: System.Runtime.InteropServices.In()] set; }
        
        /// <summary>
        /// Slots 13 and 14. Negative or oversized values are not rejected by this declaration.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2004)]
        int width { [System.Runtime.InteropServices.DispIdAttribute(2004), System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.InteropServices.DispIdAttribute(2004), System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: System.Runtime.InteropServices.In()] set; }
        
        /// <summary>
        /// Slots 15 and 16, following the same get-then-set order.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2005)]
        int height { [System.Runtime.InteropServices.DispIdAttribute(2005), System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.InteropServices.DispIdAttribute(2005), System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: System.Runtime.InteropServices.In()] set; }
        
        /// <summary>
        /// Slots 17 and 18; a 32-bit int both ways.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2006)]
        int zIndex { [System.Runtime.InteropServices.DispIdAttribute(2006), System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.InteropServices.DispIdAttribute(2006), System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: System.Runtime.InteropServices.In()] set; }
        
        /// <summary>
        /// Slots 19 and 20. The string is a BSTR both ways, so null is passed as a null BSTR.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2007)]
        string clippingImage { [System.Runtime.InteropServices.DispIdAttribute(2007), System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] get; [System.Runtime.InteropServices.DispIdAttribute(2007), System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: System.Runtime.InteropServices.In()] [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] set; }
        
        /// <summary>
        /// Typed as a string, not a color structure, so any text compiles and only the native
        /// object can accept or reject it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2008)]
        string clippingColor { [System.Runtime.InteropServices.DispIdAttribute(2008), System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] get; [System.Runtime.InteropServices.DispIdAttribute(2008), System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: System.Runtime.InteropServices.In()] [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] set; }
        
        /// <summary>
        /// Slots 23 and 24. The bool crosses as VARIANT_BOOL in both directions, so true is sent as
        /// VARIANT_TRUE.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2009)]
        bool visible { [System.Runtime.InteropServices.DispIdAttribute(2009), System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.InteropServices.DispIdAttribute(2009), System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: System.Runtime.InteropServices.In()] set; }
        
        /// <summary>
        /// Slots 25 and 26. Like the neighboring flags, it is marshaled as VARIANT_BOOL.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2010)]
        bool enabled { [System.Runtime.InteropServices.DispIdAttribute(2010), System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.InteropServices.DispIdAttribute(2010), System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: System.Runtime.InteropServices.In()] set; }
        
        /// <summary>
        /// Slots 27 and 28, using the same VARIANT_BOOL marshaling.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2011)]
        bool tabStop { [System.Runtime.InteropServices.DispIdAttribute(2011), System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.InteropServices.DispIdAttribute(2011), System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: System.Runtime.InteropServices.In()] set; }
        
        /// <summary>
        /// Slots 29 and 30; this is the last of the four bool pairs.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2012)]
        bool passThrough { [System.Runtime.InteropServices.DispIdAttribute(2012), System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.InteropServices.DispIdAttribute(2012), System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: System.Runtime.InteropServices.In()] set; }
        
        /// <summary>
        /// The alignment is typed as a string rather than an enum, so the compiler cannot catch an
        /// invalid value; the native object interprets it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2013)]
        string horizontalAlignment { [System.Runtime.InteropServices.DispIdAttribute(2013), System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] get; [System.Runtime.InteropServices.DispIdAttribute(2013), System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: System.Runtime.InteropServices.In()] [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] set; }
        
        /// <summary>
        /// Slots 33 and 34, immediately before the moveTo method.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2014)]
        string verticalAlignment { [System.Runtime.InteropServices.DispIdAttribute(2014), System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] get; [System.Runtime.InteropServices.DispIdAttribute(2014), System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: System.Runtime.InteropServices.In()] [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] set; }
        
        /// <summary>
        /// Slot 35, between the verticalAlignment setter and the alphaBlend getter. Because methods
        /// and property accessors share one slot sequence, moving this method would shift
        /// alphaBlend, alphaBlendTo and all the later accessors.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2015)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void moveTo(
                    [System.Runtime.InteropServices.In()] int newX, 
                    [System.Runtime.InteropServices.In()] int newY, 
                    [System.Runtime.InteropServices.In()] int moveTime);
        
        /// <summary>
        /// Getter in slot 36, setter in slot 37; an int with no range check in this declaration.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2016)]
        int alphaBlend { [System.Runtime.InteropServices.DispIdAttribute(2016), System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.InteropServices.DispIdAttribute(2016), System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: System.Runtime.InteropServices.In()] set; }
        
        /// <summary>
        /// Slot 38. Like moveTo, it takes only by-value ints and returns nothing, so only a failing
        /// HRESULT reports trouble.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2017)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void alphaBlendTo(
                    [System.Runtime.InteropServices.In()] int newVal, 
                    [System.Runtime.InteropServices.In()] int alphaTime);
        
        /// <summary>
        /// Slots 39 and 40. This is the first of three BSTR read-write pairs at the end of the
        /// interface.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2018)]
        string accName { [System.Runtime.InteropServices.DispIdAttribute(2018), System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] get; [System.Runtime.InteropServices.DispIdAttribute(2018), System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: System.Runtime.InteropServices.In()] [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] set; }
        
        /// <summary>
        /// Slots 41 and 42, using the same BSTR allocation and freeing as the other string
        /// properties.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2019)]
        string accDescription { [System.Runtime.InteropServices.DispIdAttribute(2019), System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] get; [System.Runtime.InteropServices.DispIdAttribute(2019), System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: System.Runtime.InteropServices.In()] [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] set; }
        
        /// <summary>
        /// Slots 43 and 44, the last in this interface; any new member must line up with a native
        /// slot after these.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2020)]
        string accKeyboardShortcut { [System.Runtime.InteropServices.DispIdAttribute(2020), System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] get; [System.Runtime.InteropServices.DispIdAttribute(2020), System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [param: System.Runtime.InteropServices.In()] [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] set; }
    }
}
