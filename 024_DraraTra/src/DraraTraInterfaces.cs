/*
 * Declares managed views of COM interfaces so .NET code can call a native object model for
 * channels, settings, GPRS entries, MMS settings and network registration through runtime interop.
 * Each interface is a ComImport with a fixed GUID, and every member is marked InternalCall, so the
 * runtime forwards each call to the underlying COM object rather than running a managed body.
 * Strings cross as BSTRs and object arguments as COM interface pointers. The two IEnumerable
 * interfaces return IEnumVARIANT enumerators that a custom marshaler wraps as IEnumerator. Item
 * objects come from the container interfaces (IGarbage, IGprs, IMms, INetwork4, INets), and
 * several can be handed back through matching setter methods; the notify interfaces and delegates
 * describe calls in the opposite direction.
 */
namespace DraraTra
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// For ComImport interfaces the declaration order of members fixes their vtable slots, so
    /// inserting, removing or reordering members here misroutes every later call; the GUID must
    /// also match the COM side exactly or the cast to this interface fails.
    /// </summary>
    [ComImport, Guid("1B6A1ED4-75F6-4707-8D37-699880836662"), TypeLibType((short) 0x10c0)]
    public interface ICLIColl : System.Collections.IEnumerable
    {
        /// <summary>
        /// DispId -4 is the standard COM new-enumerator id, and the custom marshaler turns the
        /// returned IEnumVARIANT into a .NET IEnumerator, which lets managed callers use foreach
        /// over the collection.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), DispId(-4)] [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        System.Collections.IEnumerator GetEnumerator();
        /// <summary>
        /// Takes and returns nothing, so any effect stays inside the COM object; it sits after
        /// GetEnumerator in slot order and must stay there.
        /// </summary>
        [DispId(2), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Enumerate();
    }

    /// <summary>
    /// Read-only description of one item: every property has only a getter, so changes cannot be
    /// made through this interface.
    /// </summary>
    [ComImport, Guid("3E0DB2A8-2F22-43F8-9E30-65414805C2A7"), InterfaceType(ComInterfaceType.InterfaceIsDual), TypeLibType((short) 0x100)]
    public interface ICLIItem
    {
        /// <summary>
        /// Index is a 16-bit short, so values are limited to the short range.
        /// </summary>
        [DispId(0x60010000)]
        short Index { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }
        /// <summary>
        /// Name and DefaultName are separate BSTR properties; the interop layer converts each
        /// returned BSTR into a managed string and releases the native copy.
        /// </summary>
        [DispId(0x60010001)]
        string Name { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; }
        [DispId(0x60010002)]
        string DefaultName { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; }
    }

    /// <summary>
    /// Dual interface: callers can bind through the vtable or late-bound through IDispatch using
    /// the DispIds, so both the member order and the DispIds must stay in step with the COM type
    /// library.
    /// </summary>
    [ComImport, InterfaceType(ComInterfaceType.InterfaceIsDual), Guid("014B2090-3AA0-4414-8110-DE92A5ADDCA3"), TypeLibType((short) 0x100)]
    public interface IChannelItem
    {
        [DispId(0x60010000)]
        short Index { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }
        /// <summary>
        /// Frequency is a 32-bit float with a getter and a setter; the setter's value is marshalled
        /// in only, so the COM side cannot hand a changed value back through it.
        /// </summary>
        [DispId(0x60010001)]
        float Frequency { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [param: In] [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// Writable BSTR property: assigning a managed string allocates a BSTR for the call, and
        /// reading it back yields a new managed string each time.
        /// </summary>
        [DispId(0x60010003)]
        string Name { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; [param: In, MarshalAs(UnmanagedType.BStr)] [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// Stereo and RDS have getters only; without an explicit MarshalAs, bool on a COM interface
        /// is marshalled as VARIANT_BOOL.
        /// </summary>
        [DispId(0x60010005)]
        bool Stereo { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }
        [DispId(0x60010006)]
        bool RDS { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }
    }

    /// <summary>
    /// Named set of channel slots: Count can be written, and the indexer maps a short position to a
    /// short value, both readable and writable.
    /// </summary>
    [ComImport, InterfaceType(ComInterfaceType.InterfaceIsDual), Guid("7D148FA7-7D27-40D3-B52C-05730BD7C94A"), TypeLibType((short) 0x100)]
    public interface IChannelSetItem
    {
        [DispId(0x60010000)]
        short Index { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }
        [DispId(0x60010001)]
        string Name { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; [param: In, MarshalAs(UnmanagedType.BStr)] [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// Count has a setter here, unlike the read-only counts elsewhere in this namespace, so the
        /// set size is changed by assignment rather than by add or remove methods.
        /// </summary>
        [DispId(0x60010003)]
        short Count { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [param: In] [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// IndexerName makes the indexer appear as the property ChannelIndex to COM and other
        /// languages, while C# callers still write item[i]; both the parameter and the value are
        /// short.
        /// </summary>
        [System.Runtime.CompilerServices.IndexerName("ChannelIndex"), DispId(0x60010005)]
        short this[[In] short Index] { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [param: In] [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
    }

    /// <summary>
    /// Settings container keyed by ESettingTypeID: GetSettingSet reads the item stored for a type,
    /// SetSettingSet stores an IGarbageItem for a type, and CreateGarbageItem returns an item
    /// without taking a key.
    /// </summary>
    [Guid("8C8B4AA0-9F19-4440-9774-5C89BA95053F"), ComImport, TypeLibType((short) 0x100), InterfaceType(ComInterfaceType.InterfaceIsDual)]
    public interface IGarbage
    {
        /// <summary>
        /// Type is marshalled in only; pvObj carries no direction attribute, and as a COM interface
        /// pointer it is passed by reference to the same object.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SetSettingSet([In] ESettingTypeID Type, [MarshalAs(UnmanagedType.Interface)] IGarbageItem pvObj);
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)]
        IGarbageItem GetSettingSet([In] ESettingTypeID Type);
        /// <summary>
        /// Takes no arguments, so the returned item is not tied to any ESettingTypeID until it is
        /// passed to SetSettingSet.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)]
        IGarbageItem CreateGarbageItem();
        /// <summary>
        /// EnableNotifications and DisableNotifications take no arguments and return nothing;
        /// IGarbageNotify declares the callback side.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void EnableNotifications();
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DisableNotifications();
        /// <summary>
        /// Settings is marshalled as a VARIANT in both directions by reference, so the COM object
        /// can replace the managed value; the C# caller must pass an assigned variable because the
        /// parameter is ref.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ReadFlashlightSettings([MarshalAs(UnmanagedType.Struct), In, Out] ref object Settings);
        /// <summary>
        /// Same VARIANT marshalling as the read method but in only, so changes the COM object makes
        /// to the passed value do not reach the caller.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void WriteFlashlightSettings([MarshalAs(UnmanagedType.Struct), In] object Settings);
    }

    /// <summary>
    /// One settings record; each property is a get/set pair, and every get or set is a separate
    /// call into the COM object.
    /// </summary>
    [ComImport, Guid("29FE45DB-95EF-4019-8229-61F8296B68FE"), InterfaceType(ComInterfaceType.InterfaceIsDual), TypeLibType((short) 0x100)]
    public interface IGarbageItem
    {
        [DispId(0x60010000)]
        bool OneKeyDialState { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [param: In] [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        [DispId(0x60010002)]
        bool AnyKeyAnswerState { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [param: In] [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// ExchangeRateValue is a 64-bit double passed by value, with no range enforced by this
        /// declaration.
        /// </summary>
        [DispId(0x60010004)]
        double ExchangeRateValue { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [param: In] [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// Typed with the ESettingStateOption enum, which crosses the COM boundary as its
        /// underlying integer value.
        /// </summary>
        [DispId(0x60010006)]
        ESettingStateOption MemBrowserLayoutState { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [param: In] [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// UserWelcomeNote travels as a BSTR in both directions.
        /// </summary>
        [DispId(0x60010008)]
        string UserWelcomeNote { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; [param: In, MarshalAs(UnmanagedType.BStr)] [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
    }

    /// <summary>
    /// Callback interface whose single method takes no arguments and returns nothing.
    /// </summary>
    [ComImport, InterfaceType(ComInterfaceType.InterfaceIsDual), Guid("49045F56-E335-48DB-B8C9-9336ADE49D68"), TypeLibType((short) 0x100)]
    public interface IGarbageNotify
    {
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DescstandSync();
    }

    /// <summary>
    /// ComVisible(false) keeps this delegate out of what COM sees; its parameterless void signature
    /// mirrors DescstandSync.
    /// </summary>
    [ComVisible(false)]
    public delegate void IGarbageNotify_DescstandSyncEventHandler();
    /// <summary>
    /// GPRS container with two access paths: entries keyed by EGprsSelectedItemType through SetGprs
    /// and GetGprs, and a single active entry through SetActiveGprs and GetActiveGprs;
    /// CreateGprsItem returns an item with no key.
    /// </summary>
    [TypeLibType((short) 0x100), Guid("F74599D7-F369-47A2-BF4B-BBA120D3C93C"), InterfaceType(ComInterfaceType.InterfaceIsDual), ComImport]
    public interface IGprs
    {
        /// <summary>
        /// Index is marshalled in only; the item pointer has no direction attribute and is passed
        /// as a COM interface reference.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SetGprs([In] EGprsSelectedItemType Index, [MarshalAs(UnmanagedType.Interface)] IGprsItem pvObj);
        [return: MarshalAs(UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        IGprsItem GetGprs([In] EGprsSelectedItemType Index);
        /// <summary>
        /// Takes only the item, with no key, unlike SetGprs.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SetActiveGprs([MarshalAs(UnmanagedType.Interface)] IGprsItem pvObj);
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)]
        IGprsItem GetActiveGprs();
        [return: MarshalAs(UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        IGprsItem CreateGprsItem();
    }

    /// <summary>
    /// One GPRS entry with two BSTR properties and a byte property, each readable and writable.
    /// </summary>
    [ComImport, TypeLibType((short) 0x100), InterfaceType(ComInterfaceType.InterfaceIsDual), Guid("BE3256BE-A95C-49D6-A6C1-FCDF640F72C7")]
    public interface IGprsItem
    {
        [DispId(0x60010000)]
        string AccessPointName { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; [param: In, MarshalAs(UnmanagedType.BStr)] [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        [DispId(0x60010002)]
        string SetName { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; [param: In, MarshalAs(UnmanagedType.BStr)] [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// ActiveSetValue is an unsigned byte, so it holds 0 to 255.
        /// </summary>
        [DispId(0x60010004)]
        byte ActiveSetValue { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [param: In] [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
    }

    /// <summary>
    /// MMS settings are read as one MmsSettingsItem interface and written back whole through
    /// WriteMMSSettings, rather than field by field.
    /// </summary>
    [ComImport, Guid("89614A21-98B7-11D6-93F9-0004AC969B31"), TypeLibType((short) 0x100), InterfaceType(ComInterfaceType.InterfaceIsDual)]
    public interface IMms
    {
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)]
        MmsSettingsItem ReadMMSSettings();
        /// <summary>
        /// The settings object is passed in only as an interface pointer.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void WriteMMSSettings([In, MarshalAs(UnmanagedType.Interface)] MmsSettingsItem pMmsSettingsItem);
    }

    /// <summary>
    /// Read-only record for one network: all ten properties have getters only.
    /// </summary>
    [System.Runtime.InteropServices.InterfaceType(ComInterfaceType.InterfaceIsDual), Guid("C31F293E-59F9-4BD9-A9BA-1C93D9044E51"), TypeLibType((short) 0x100), ComImport]
    public interface INetInfoItem
    {
        [DispId(0x60010000)]
        ENetworkStatus Status { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }
        [DispId(0x60010001)]
        string Name { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; }
        [DispId(0x60010002)]
        short CSIndex { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }
        /// <summary>
        /// AltNamePresent, AltNameType and AltName are three independent properties, so reading all
        /// three means three separate calls into the COM object.
        /// </summary>
        [DispId(0x60010003)]
        bool AltNamePresent { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }
        [DispId(0x60010004)]
        ENetworkOperNameType AltNameType { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }
        [DispId(0x60010005)]
        string AltName { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; }
        [DispId(0x60010006)]
        ENetworkGSMBandInfo GSMBandInfo { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }
        /// <summary>
        /// The network and country codes are returned as strings while GSMOperatorCode is a 32-bit
        /// int.
        /// </summary>
        [DispId(0x60010007)]
        string GSMOperatorNetworkCode { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; }
        [DispId(0x60010008)]
        string GSMOperatorCountryCode { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; }
        [DispId(0x60010009)]
        int GSMOperatorCode { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }
    }

    /// <summary>
    /// Collection of INetInfoItem entries; like ICLIColl it redeclares GetEnumerator so that
    /// foreach goes through the IEnumVARIANT marshaler.
    /// </summary>
    [Guid("765936A1-0BE4-4143-B34F-10F241B86598"), ComImport, TypeLibType((short) 0x10c0)]
    public interface INets : System.Collections.IEnumerable
    {
        [DispId(-4), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        System.Collections.IEnumerator GetEnumerator();
        /// <summary>
        /// DispId 0 is the standard COM default-member id, so late-bound clients can index the
        /// collection directly; the index is a 32-bit int and the item comes back as an interface
        /// pointer.
        /// </summary>
        [DispId(0)]
        INetInfoItem this[[In] int Index] { [DispId(0)] [return: MarshalAs(UnmanagedType.Interface)] [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }
        /// <summary>
        /// Count is read-only; callers iterating by index go from this value and do not change it.
        /// </summary>
        [DispId(1)]
        int Count { [DispId(1), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }
    }

    /// <summary>
    /// Network control surface: notification switching, a registration snapshot, a signal reading,
    /// and paired Begin and Cancel methods for searching and for selecting a network.
    /// </summary>
    [TypeLibType((short) 0x100), Guid("DF087C7E-5456-4C04-87D7-FDB921A54BB8"), InterfaceType(ComInterfaceType.InterfaceIsDual), ComImport]
    public interface INetwork4
    {
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void EnableNotifications();
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DisableNotifications();
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)]
        IRegInfoItem GetRegInfo();
        /// <summary>
        /// Returns nothing directly: the three results come back through the ref parameters, which
        /// are marshalled in and out, so the caller must pass assigned variables whose values are
        /// overwritten.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GetSignalLevel([In, Out] ref ENetworkSignalLevelType ExtraType, [In, Out] ref short Percent, [In, Out] ref short Extra);
        /// <summary>
        /// Takes a mode and a band and returns nothing; INetwork4Notify declares SearchCompleted,
        /// carrying an INets collection, and SearchFailed with no arguments.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SearchBegin([In] ENetworkSearchMode Mode, [In] ENetworkGSMBandInfo Band);
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SearchCancel();
        /// <summary>
        /// CSIndex and OperatorCode use the same types as INetInfoItem.CSIndex and GSMOperatorCode,
        /// so values read from a search result can be passed straight in.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SelectBegin([In] ENetworkSelectionMode Mode, [In] short CSIndex, [In] int OperatorCode, [In] ENetworkGSMBandInfo Band);
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SelectCancel();
    }

    /// <summary>
    /// Callback interface for INetwork4; its methods carry the same data shapes as the calls on
    /// INetwork4, such as the signal triple and IRegInfoItem snapshots.
    /// </summary>
    [ComImport, InterfaceType(ComInterfaceType.InterfaceIsDual), TypeLibType((short) 0x100), Guid("EF8269B1-CCB1-4AFF-BAB7-75FD00160E2D")]
    public interface INetwork4Notify
    {
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void RegInfoChanged([In, MarshalAs(UnmanagedType.Interface)] IRegInfoItem pvRegInfo);
        /// <summary>
        /// Same three values as GetSignalLevel, here passed in by value rather than by ref.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SignalLevelChanged([In] ENetworkSignalLevelType ExtraType, [In] short Percent, [In] short Extra);
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SearchCompleted([In, MarshalAs(UnmanagedType.Interface)] INets pvNets);
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SearchFailed();
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SelectCompleted([In, MarshalAs(UnmanagedType.Interface)] IRegInfoItem pvRegInfo);
        /// <summary>
        /// The failure cause arrives as an ENetworkRegErrorCause value, while SearchFailed carries
        /// no cause at all.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SelectFailed([In] ENetworkRegErrorCause Cause);
    }

    /// <summary>
    /// Six delegates follow, one for each INetwork4Notify method, each with the same parameters and
    /// marshalling attributes as that method; ComVisible(false) keeps them out of what COM sees.
    /// </summary>
    [ComVisible(false)]
    public delegate void INetwork4Notify_RegInfoChangedEventHandler([In, MarshalAs(UnmanagedType.Interface)] IRegInfoItem pvRegInfo);
    [ComVisible(false)]
    public delegate void INetwork4Notify_SearchCompletedEventHandler([In, MarshalAs(UnmanagedType.Interface)] INets pvNets);
    [ComVisible(false)]
    public delegate void INetwork4Notify_SearchFailedEventHandler();
    [ComVisible(false)]
    public delegate void INetwork4Notify_SelectCompletedEventHandler([In, MarshalAs(UnmanagedType.Interface)] IRegInfoItem pvRegInfo);
    [ComVisible(false)]
    public delegate void INetwork4Notify_SelectFailedEventHandler([In] ENetworkRegErrorCause Cause);
    /// <summary>
    /// Matches SignalLevelChanged argument for argument, including the short Percent and Extra
    /// values.
    /// </summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void INetwork4Notify_SignalLevelChangedEventHandler([In] ENetworkSignalLevelType ExtraType, [In] short Percent, [In] short Extra);
}
