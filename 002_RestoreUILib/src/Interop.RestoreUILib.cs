/*
 * Declares managed views of native COM interfaces so .NET code can call objects whose
 * implementation lives outside this assembly. IRestoreShell is the central object: it hands out
 * IRestorePoint entries through Item and Count, exposes an IRenamedFolders list, and carries
 * selection state plus operations that act on it. To receive the single oncreate notification, a
 * caller stores a DRstrProgressEvents_oncreateEventHandler in a DRstrProgressEvents_SinkHelper,
 * whose oncreate forwards the native callback to that delegate. Every member is a runtime-supplied
 * stub with no managed body; strings cross as BSTRs and object-typed values as VARIANTs.
 */
namespace RestoreUILib
{
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Hidden from COM type export, so the delegate is usable only from managed code, for example
    /// as the target stored in the sink helper.
    /// </summary>
    [    
        ComVisibleAttribute(false)]

    public delegate void DRstrProgressEvents_oncreateEventHandler();

    /// <summary>
    /// Declared as a pure dispatch interface, so native code reaches oncreate late-bound through
    /// IDispatch::Invoke with DISPID 1 rather than through a vtable slot; the DispId, not the
    /// member order, is what must match the native side.
    /// </summary>
    [    TypeLibTypeAttribute(TypeLibTypeFlags.FDispatchable), 
        InterfaceTypeAttribute(ComInterfaceType.InterfaceIsIDispatch), 
        GuidAttribute("E0732CA2-80DC-11D3-B9E6-00C04F79E399"), 
        ComImport()]

    public interface DRstrProgressEvents
    {

        /// <summary>
        /// PreserveSig keeps the signature exactly as declared, so the runtime does not rewrite it
        /// into an HRESULT-returning form.
        /// </summary>
        [    MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), 
            DispIdAttribute(1)]
        void oncreate();
    }

    /// <summary>
    /// With ClassInterfaceType.None the runtime exposes no class interface, so COM clients see the
    /// object only through DRstrProgressEvents.
    /// </summary>
    [    ClassInterfaceAttribute(ClassInterfaceType.None)]

    public sealed class DRstrProgressEvents_SinkHelper : DRstrProgressEvents
    {

        /// <summary>
        /// Holds at most one delegate reference, but a multicast delegate combined with += runs
        /// every subscriber in turn; null means oncreate notifications are dropped.
        /// </summary>
        public DRstrProgressEvents_oncreateEventHandler m_oncreateDelegate;

        /// <summary>
        /// Starts at 0 in the constructor and is public so that code holding the helper can record
        /// and later read a value; nothing in this class reads it.
        /// </summary>
        public int m_dwCookie;

        /// <summary>
        /// Runs the stored delegate synchronously on whatever thread the native side calls from; an
        /// exception thrown by a handler propagates back into that call.
        /// </summary>
        public void oncreate()
        {
            // The null check turns an unsubscribed sink into a no-op instead of a
            // NullReferenceException.
            if ((m_oncreateDelegate != null))
            {
                m_oncreateDelegate();
                return;
            }
        }

        /// <summary>
        /// Internal, so only code inside this assembly can create a sink; both fields start cleared
        /// until the creator fills them in.
        /// </summary>
        internal DRstrProgressEvents_SinkHelper()
        {
            m_dwCookie = 0;
            m_oncreateDelegate = null;
        }
    }

    /// <summary>
    /// FDual marks a dual interface: managed calls go through the vtable, so the declaration order
    /// of members below must match the native vtable exactly, while DispIds serve late-bound
    /// callers.
    /// </summary>
    [    TypeLibTypeAttribute(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual), 
        GuidAttribute("1159A00E-2862-11D3-B9CF-00C04F79E399"), 
        ComImport()]

    public interface IRestorePoint
    {

        /// <summary>
        /// DispId 0 is the COM default value member, so late-bound callers that use the object as a
        /// value get Name.
        /// </summary>
        [DispIdAttribute(0)]
        string Name
        {
            [return: MarshalAsAttribute(UnmanagedType.BStr)]
            [    MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), 
                DispIdAttribute(0)]
            get;
        }

        [DispIdAttribute(1)]
        int Type
        {
            [    MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), 
                DispIdAttribute(1)]
            get;
        }

        [DispIdAttribute(2)]
        int SequenceNumber
        {
            [    MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), 
                DispIdAttribute(2)]
            get;
        }

        /// <summary>
        /// IndexerName makes this a parameterized property named TimeStamp for COM and reflection,
        /// while C# code reads it as point[nOffDate]. The result is a VARIANT unboxed into object,
        /// so the caller must check its runtime type before casting.
        /// </summary>
        [    IndexerNameAttribute("TimeStamp"), 
            DispIdAttribute(3)]
        object this[[InAttribute()] int nOffDate]
        {
            [return: MarshalAsAttribute(UnmanagedType.Struct)]
            [    MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), 
                DispIdAttribute(3)]
            get;
        }

        [DispIdAttribute(4)]
        int Year
        {
            [    MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), 
                DispIdAttribute(4)]
            get;
        }

        [DispIdAttribute(5)]
        int Month
        {
            [    MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), 
                DispIdAttribute(5)]
            get;
        }

        [DispIdAttribute(6)]
        int Day
        {
            [    MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), 
                DispIdAttribute(6)]
            get;
        }

        [DispIdAttribute(7)]
        bool IsAdvanced
        {
            [    MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), 
                DispIdAttribute(7)]
            get;
        }

        /// <summary>
        /// Takes another restore point as an interface pointer and returns an int computed by the
        /// native object; this code does not constrain its sign or range.
        /// </summary>
        [    MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), 
            DispIdAttribute(10)]
        int CompareSequence([InAttribute(), MarshalAsAttribute(UnmanagedType.Interface)] IRestorePoint pRP);
    }

    /// <summary>
    /// Carries the same four names and values as rstrStartMode, so a value converts between the two
    /// only through an int cast, for example
    /// (rstrStartMode)(int)__MIDL___MIDL_itf_srui_htm_0000_0001.rsmFail gives rsmFail, both 2.
    /// </summary>
    public enum __MIDL___MIDL_itf_srui_htm_0000_0001
    {

        rsmNormal = 0,

        rsmSuccess = 1,

        rsmFail = 2,

        rsmFailLowDisk = 3,
    }

    /// <summary>
    /// IRestoreShell.StartMode returns a plain int, so comparing it with these members needs an
    /// explicit cast; an int outside 0 to 3 still casts without error and matches none of them.
    /// </summary>
    public enum rstrStartMode
    {

        rsmNormal = 0,

        rsmSuccess = 1,

        rsmFail = 2,

        rsmFailLowDisk = 3,
    }

    /// <summary>
    /// Also dual, so member order is binding for vtable calls just as in IRestorePoint.
    /// </summary>
    [    TypeLibTypeAttribute(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual), 
        GuidAttribute("92C71C4E-CAC8-11D3-B9FB-00C04F79E399"), 
        ComImport()]

    public interface IRenamedFolders
    {

        [DispIdAttribute(1)]
        int Count
        {
            [    MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), 
                DispIdAttribute(1)]
            get;
        }

        /// <summary>
        /// Read in C# as folders[lIndex]. The valid index range is set by the native object, and
        /// Count is the only bound exposed here.
        /// </summary>
        [    IndexerNameAttribute("OldName"), 
            DispIdAttribute(2)]
        string this[[InAttribute()] int lIndex]
        {
            [return: MarshalAsAttribute(UnmanagedType.BStr)]
            [    MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), 
                DispIdAttribute(2)]
            get;
        }

        /// <summary>
        /// SpecialName marks this as a property accessor, yet C# calls it as an ordinary method,
        /// get_NewName(i), because a C# interface can hold only one indexer and OldName already
        /// uses it. The same index as OldName presumably selects the matching entry.
        /// </summary>
        [    MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), 
            SpecialName(), 
            DispIdAttribute(3)]
        [return: MarshalAsAttribute(UnmanagedType.BStr)]
        string get_NewName([InAttribute()] int lIndex);

        /// <summary>
        /// Follows the same accessor-as-method pattern as get_NewName, taking the same kind of int
        /// index.
        /// </summary>
        [    MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), 
            SpecialName(), 
            DispIdAttribute(4)]
        [return: MarshalAsAttribute(UnmanagedType.BStr)]
        string get_Location([InAttribute()] int lIndex);
    }

    /// <summary>
    /// DefaultMember("Item") together with DispId 0 on Item lets late-bound callers index the shell
    /// directly, so shell(i) in a dynamic language resolves to Item(i).
    /// </summary>
    [    TypeLibTypeAttribute(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual), 
        DefaultMemberAttribute("Item"), 
        GuidAttribute("9341D916-7CDF-11D3-B9E5-00C04F79E399"), 
        ComImport()]

    public interface IRestoreShell
    {

        /// <summary>
        /// Returns a fresh runtime callable wrapper around the native point; valid indices are
        /// bounded by Count.
        /// </summary>
        [    MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), 
            DispIdAttribute(0)]
        [return: MarshalAsAttribute(UnmanagedType.Interface)]
        IRestorePoint Item([InAttribute()] int nIndex);

        [DispIdAttribute(1)]
        int Count
        {
            [    MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), 
                DispIdAttribute(1)]
            get;
        }

        [DispIdAttribute(2)]
        int LastRestore
        {
            [    MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), 
                DispIdAttribute(2)]
            get;
        }

        /// <summary>
        /// DispIds need not follow declaration order: this property is DISPID 16 but sits in the
        /// third vtable slot after Item, so moving it would break vtable calls even with its DispId
        /// unchanged.
        /// </summary>
        [DispIdAttribute(16)]
        bool IsSafeMode
        {
            [    MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), 
                DispIdAttribute(16)]
            get;
        }

        /// <summary>
        /// Dates come back as VARIANTs boxed in object, commonly a DateTime after marshalling, but
        /// the exact runtime type depends on the VARIANT the native side returns.
        /// </summary>
        [DispIdAttribute(3)]
        object MaxDate
        {
            [return: MarshalAsAttribute(UnmanagedType.Struct)]
            [    MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), 
                DispIdAttribute(3)]
            get;
        }

        [DispIdAttribute(4)]
        object MinDate
        {
            [return: MarshalAsAttribute(UnmanagedType.Struct)]
            [    MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), 
                DispIdAttribute(4)]
            get;
        }

        [DispIdAttribute(5)]
        int RealPoint
        {
            [    MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), 
                DispIdAttribute(5)]
            get;
        }

        /// <summary>
        /// A read-write flag; bool on a COM interface marshals as VARIANT_BOOL, where -1 is true
        /// and 0 is false.
        /// </summary>
        [DispIdAttribute(6)]
        bool IsUndo
        {
            [    MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), 
                DispIdAttribute(6)]
            get;
            [param: InAttribute()]
            [    MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), 
                DispIdAttribute(6)]
            set;
        }

        [DispIdAttribute(7)]
        object SelectedDate
        {
            [return: MarshalAsAttribute(UnmanagedType.Struct)]
            [    MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), 
                DispIdAttribute(7)]
            get;
            // The setter passes the object in as a VARIANT, so the value must be a type the
            // marshaller can convert, such as DateTime or a primitive.
            [param: InAttribute(), MarshalAsAttribute(UnmanagedType.Struct)]
            [    MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), 
                DispIdAttribute(7)]
            set;
        }

        [DispIdAttribute(8)]
        string SelectedName
        {
            [return: MarshalAsAttribute(UnmanagedType.BStr)]
            [    MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), 
                DispIdAttribute(8)]
            get;
        }

        [DispIdAttribute(9)]
        int SelectedPoint
        {
            [    MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), 
                DispIdAttribute(9)]
            get;
            [param: InAttribute()]
            [    MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), 
                DispIdAttribute(9)]
            set;
        }

        /// <summary>
        /// Values are presumably those named in rstrStartMode, but the property is typed int, so
        /// callers must cast.
        /// </summary>
        [DispIdAttribute(10)]
        int StartMode
        {
            [    MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), 
                DispIdAttribute(10)]
            get;
        }

        [DispIdAttribute(27)]
        object UsedDate
        {
            [return: MarshalAsAttribute(UnmanagedType.Struct)]
            [    MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), 
                DispIdAttribute(27)]
            get;
        }

        [DispIdAttribute(28)]
        string UsedName
        {
            [return: MarshalAsAttribute(UnmanagedType.BStr)]
            [    MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), 
                DispIdAttribute(28)]
            get;
        }

        [DispIdAttribute(11)]
        bool RestorePtSelected
        {
            [    MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), 
                DispIdAttribute(11)]
            get;
            [param: InAttribute()]
            [    MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), 
                DispIdAttribute(11)]
            set;
        }

        [DispIdAttribute(12)]
        object CurrentDate
        {
            [return: MarshalAsAttribute(UnmanagedType.Struct)]
            [    MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), 
                DispIdAttribute(12)]
            get;
        }

        [DispIdAttribute(13)]
        bool SmgrUnavailable
        {
            [    MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), 
                DispIdAttribute(13)]
            get;
        }

        [DispIdAttribute(14)]
        bool CanNavigatePage
        {
            [    MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), 
                DispIdAttribute(14)]
            get;
            [param: InAttribute()]
            [    MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), 
                DispIdAttribute(14)]
            set;
        }

        /// <summary>
        /// Each read returns the native folder list through a runtime callable wrapper.
        /// </summary>
        [DispIdAttribute(15)]
        IRenamedFolders RenamedFolders
        {
            [return: MarshalAsAttribute(UnmanagedType.Interface)]
            [    MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), 
                DispIdAttribute(15)]
            get;
        }

        [DispIdAttribute(17)]
        string ManualRPName
        {
            [return: MarshalAsAttribute(UnmanagedType.BStr)]
            [    MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), 
                DispIdAttribute(17)]
            get;
            [param: InAttribute(), MarshalAsAttribute(UnmanagedType.BStr)]
            [    MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), 
                DispIdAttribute(17)]
            set;
        }

        [DispIdAttribute(18)]
        int FirstDayOfWeek
        {
            [    MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), 
                DispIdAttribute(18)]
            get;
        }

        [DispIdAttribute(19)]
        int MainOption
        {
            [    MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), 
                DispIdAttribute(19)]
            get;
            [param: InAttribute()]
            [    MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), 
                DispIdAttribute(19)]
            set;
        }

        /// <summary>
        /// Declaration order here, with DISPIDs 48, 39, 21 and so on, reflects vtable slots, not
        /// DispId numbering, and must be kept exactly as it is.
        /// </summary>
        [    MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), 
            DispIdAttribute(48)]
        bool CheckRestore();

        [    MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), 
            DispIdAttribute(39)]
        bool BeginRestore();

        [    MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), 
            DispIdAttribute(21)]
        bool Cancel();

        /// <summary>
        /// Both arguments marshal as VARIANTs and the native comparer returns the int result;
        /// passing a value the marshaller cannot put into a VARIANT fails before the call.
        /// </summary>
        [    MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), 
            DispIdAttribute(22)]
        int CompareDate([InAttribute(), MarshalAsAttribute(UnmanagedType.Struct)] object varDate1, [InAttribute(), MarshalAsAttribute(UnmanagedType.Struct)] object varDate2);

        /// <summary>
        /// fLongFmt crosses as VARIANT_BOOL and selects between two formats chosen by the native
        /// side; the string comes back as a BSTR converted to a managed string.
        /// </summary>
        [    MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), 
            DispIdAttribute(24)]
        [return: MarshalAsAttribute(UnmanagedType.BStr)]
        string FormatDate([InAttribute(), MarshalAsAttribute(UnmanagedType.Struct)] object varDate, [InAttribute()] bool fLongFmt);

        [    MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), 
            DispIdAttribute(25)]
        [return: MarshalAsAttribute(UnmanagedType.BStr)]
        string FormatTime([InAttribute(), MarshalAsAttribute(UnmanagedType.Struct)] object varTime);

        /// <summary>
        /// The handle travels as a 32-bit int, so a window handle must be narrowed with an explicit
        /// cast before it is passed.
        /// </summary>
        [    MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), 
            DispIdAttribute(26)]
        void Restore([InAttribute(), ComAliasNameAttribute("stdole.OLE_HANDLE")] int pwndProgress);

        [    MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), 
            DispIdAttribute(29)]
        void SetFormSize([InAttribute()] int nWidth, [InAttribute()] int nHeight);

        [    MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), 
            DispIdAttribute(33)]
        void InitializeAll();

        [    MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), 
            DispIdAttribute(35)]
        void DisableFIFO();

        [    MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), 
            DispIdAttribute(34)]
        void EnableFIFO();

        /// <summary>
        /// Takes both a VARIANT date and a BSTR format string; the meaning of the format string is
        /// defined by the native implementation.
        /// </summary>
        [    MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), 
            DispIdAttribute(37)]
        [return: MarshalAsAttribute(UnmanagedType.BStr)]
        string GetLocaleDateFormat([InAttribute(), MarshalAsAttribute(UnmanagedType.Struct)] object varDate, [InAttribute(), MarshalAsAttribute(UnmanagedType.BStr)] string bstrFormat);

        [    MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), 
            DispIdAttribute(38)]
        [return: MarshalAsAttribute(UnmanagedType.BStr)]
        string GetYearMonthStr([InAttribute()] int nYear, [InAttribute()] int nMonth);

        /// <summary>
        /// Returns the native boolean through VARIANT_BOOL. CancelRestorePoint, next, returns
        /// nothing, so its outcome is visible only through the other state exposed here.
        /// </summary>
        [    MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), 
            DispIdAttribute(40)]
        bool CreateRestorePoint();

        [    MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), 
            DispIdAttribute(41)]
        void CancelRestorePoint();

        [    MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), 
            DispIdAttribute(43)]
        void ShowMessage([InAttribute(), MarshalAsAttribute(UnmanagedType.BStr)] string bstrMsg);

        [    MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), 
            DispIdAttribute(42)]
        [return: MarshalAsAttribute(UnmanagedType.BStr)]
        string FormatLowDiskMsg([InAttribute(), MarshalAsAttribute(UnmanagedType.BStr)] string bstrFmt);

        [    MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), 
            DispIdAttribute(44)]
        bool CanRunRestore();

        [    MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), 
            DispIdAttribute(45)]
        void DisplayOtherUsersWarning();

        [    MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), 
            DispIdAttribute(46)]
        bool DisplayMoveFileExWarning();

        /// <summary>
        /// This is the last vtable slot; any method added to this interface must go after it, not
        /// between existing members, for the vtable layout to stay correct.
        /// </summary>
        [    MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), 
            DispIdAttribute(47)]
        bool WasLastRestoreFromSafeMode();
    }
}
