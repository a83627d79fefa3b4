/*
 * Declares a managed view of a COM control's automation interface so that .NET code can drive the
 * control through late-bound IDispatch calls. DISystemMonitorInternal lists properties and
 * methods, and tags each one with the dispatch id that the runtime passes to IDispatch::Invoke.
 * The two enums name the integers that cross that boundary through DataSourceType and DisplayType.
 * No state is held in managed code: every get, set or call goes straight to the COM object, so any
 * required order or side effect is whatever that object enforces. Counter items returned by
 * AddCounter or Counter are the references that DeleteCounter takes back later.
 */
namespace SystemMonitor
{
    using System;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Each number must equal the integer that the COM object reads and writes through
    /// DataSourceType. Declaration order has no effect, so sysmonSqlLog still means 3 even though
    /// it is listed last. C# lets any int be cast to this enum and sent, so a value outside these
    /// four is not rejected on the managed side.
    /// </summary>
    public enum DataSourceTypeConstants
    {
        sysmonCurrentActivity = 1,
        sysmonLogFiles = 2,
        /// <summary>
        /// This is the only negative member, so numeric comparisons place it before
        /// sysmonCurrentActivity (1).
        /// </summary>
        sysmonNullDataSource = -1,
        sysmonSqlLog = 3
    }

    /// <summary>
    /// DisplayType carries these values as their underlying int, so setting sysmonReport sends 3
    /// and reading back 1 yields sysmonLineGraph.
    /// </summary>
    public enum DisplayTypeConstants
    {
        sysmonHistogram = 2,
        sysmonLineGraph = 1,
        sysmonReport = 3
    }

    /// <summary>
    /// InterfaceType 2 is ComInterfaceType.InterfaceIsIDispatch, so calls are not bound to vtable
    /// slots. The runtime invokes each member by its DispId, which means members may be reordered
    /// here, but every id must keep matching the COM object's. TypeLibType 0x1010 combines the
    /// dispatchable (0x1000) and hidden (0x10) flags. DefaultMember names Counters, whose DispId 0
    /// is the id COM uses for an object's default value.
    /// </summary>
    [ComImport, Guid("194EB242-C32C-11CF-9398-00AA00A3DDEA"), InterfaceType((short) 2), TypeLibType((short) 0x1010), DefaultMember("Counters")]
    public interface DISystemMonitorInternal
    {
        /// <summary>
        /// None of these members has a managed body. PreserveSig with InternalCall leaves the
        /// runtime to marshal each accessor and method call to the COM object. The negative ids
        /// -520 here, and -513, -512, -501 and -504 below, are the standard OLE stock-property ids
        /// for Appearance, ForeColor, Font, BackColor and BorderStyle, not ids private to this
        /// control.
        /// </summary>
        [DispId(-520)]
        int Appearance { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-520)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-520)] [param: In] set; }

        [DispId(1)]
        bool ShowVerticalGrid { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(1)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(1)] [param: In] set; }

        [DispId(2)]
        bool ShowHorizontalGrid { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(2)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(2)] [param: In] set; }

        [DispId(3)]
        bool ShowLegend { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(3)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(3)] [param: In] set; }

        [DispId(4)]
        bool ShowScaleLabels { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(4)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(4)] [param: In] set; }

        [DispId(5)]
        bool ShowValueBar { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(5)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(5)] [param: In] set; }

        [DispId(6)]
        int MaximumScale { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(6)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(6)] [param: In] set; }

        [DispId(7)]
        int MinimumScale { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(7)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(7)] [param: In] set; }

        [DispId(8)]
        float UpdateInterval { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(8)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(8)] [param: In] set; }

        [DispId(9)]
        DisplayTypeConstants DisplayType { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(9)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(9)] [param: In] set; }

        /// <summary>
        /// An OLE_COLOR travels as a uint laid out as 0x00BBGGRR, so pure red is 0x000000FF and
        /// pure blue is 0x00FF0000. A high byte of 0x80 selects a system color index instead of an
        /// RGB value.
        /// </summary>
        [ComAliasName("stdole.OLE_COLOR"), DispId(-513)]
        uint ForeColor { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-513)] [return: ComAliasName("stdole.OLE_COLOR")] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-513)] [param: In, ComAliasName("stdole.OLE_COLOR")] set; }

        /// <summary>
        /// The font is exchanged as a COM interface pointer, so reads and writes pass an object
        /// reference rather than font settings.
        /// </summary>
        [DispId(-512)]
        stdole.StdFont Font { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-512)] [return: MarshalAs(UnmanagedType.Interface)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-512)] [param: In, MarshalAs(UnmanagedType.Interface)] set; }

        [ComAliasName("stdole.OLE_COLOR"), DispId(-501)]
        uint BackColor { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-501)] [return: ComAliasName("stdole.OLE_COLOR")] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-501)] [param: In, ComAliasName("stdole.OLE_COLOR")] set; }

        /// <summary>
        /// Only a getter is declared, so the collection object itself cannot be replaced. Counters
        /// are added and removed through AddCounter and DeleteCounter or through the collection's
        /// own members.
        /// </summary>
        [DispId(0)]
        global::SystemMonitor.Counters Counters { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        [DispId(-504)]
        int BorderStyle { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-504)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-504)] [param: In] set; }

        /// <summary>
        /// The property attribute writes the id as 16 and the accessors write it as 0x10; both are
        /// the same dispatch id.
        /// </summary>
        [DispId(16)]
        bool ManualUpdate { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10)] [param: In] set; }

        /// <summary>
        /// Each get and set converts between a .NET string and a COM BSTR, so every read returns a
        /// fresh managed string.
        /// </summary>
        [DispId(0x11)]
        string GraphTitle { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x11)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x11)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }

        [DispId(0x12)]
        string YAxisLabel { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x12)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x12)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }

        /// <summary>
        /// This method and the three after it take no arguments and return nothing, so their
        /// effects show only in later property reads or in the control itself.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(20)]
        void CollectSample();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x15)]
        void UpdateGraph();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x16)]
        void BrowseCounters();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x17)]
        void DisplayProperties();
        /// <summary>
        /// TypeLibFunc 0x40 is the hidden flag, which this method and the next two share. The item
        /// comes back through the out parameter rather than as a return value, and it is a COM
        /// interface reference to the control's own item.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x18), TypeLibFunc((short) 0x40)]
        void Counter([In] int iIndex, [MarshalAs(UnmanagedType.Interface)] out global::SystemMonitor.ICounterItem ppICounter);
        /// <summary>
        /// The bsPath string is sent as a BSTR. The new item returns through ppICounter, and that
        /// same reference is what DeleteCounter expects later.
        /// </summary>
        [DispId(0x19), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), TypeLibFunc((short) 0x40)]
        void AddCounter([In, MarshalAs(UnmanagedType.BStr)] string bsPath, [MarshalAs(UnmanagedType.Interface)] out global::SystemMonitor.ICounterItem ppICounter);
        /// <summary>
        /// Removal is keyed by the item reference, not by an index or a path, so callers must keep
        /// the ICounterItem obtained from AddCounter or Counter.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20), TypeLibFunc((short) 0x40)]
        void DeleteCounter([MarshalAs(UnmanagedType.Interface), In] global::SystemMonitor.ICounterItem pCtr);
        /// <summary>
        /// This is a separate color property from BackColor, with its own id 0x21 and the same
        /// 0x00BBGGRR layout.
        /// </summary>
        [DispId(0x21), ComAliasName("stdole.OLE_COLOR")]
        uint BackColorCtl { [DispId(0x21), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [return: ComAliasName("stdole.OLE_COLOR")] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x21)] [param: In, ComAliasName("stdole.OLE_COLOR")] set; }

        [DispId(0x22)]
        string LogFileName { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x22)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x22)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }

        /// <summary>
        /// A DateTime on a dispatch interface is passed as an OLE Automation DATE, a double of
        /// whole and fractional days. Values are therefore limited to the range that
        /// DateTime.ToOADate accepts.
        /// </summary>
        [DispId(0x23)]
        DateTime LogViewStart { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x23)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x23)] [param: In] set; }

        /// <summary>
        /// This is set independently of LogViewStart, and the interface itself does not require the
        /// stop time to be later than the start time.
        /// </summary>
        [DispId(0x24)]
        DateTime LogViewStop { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x24)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x24)] [param: In] set; }

        [ComAliasName("stdole.OLE_COLOR"), DispId(0x25)]
        uint GridColor { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x25)] [return: ComAliasName("stdole.OLE_COLOR")] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x25)] [param: In, ComAliasName("stdole.OLE_COLOR")] set; }

        [DispId(0x26), ComAliasName("stdole.OLE_COLOR")]
        uint TimeBarColor { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x26)] [return: ComAliasName("stdole.OLE_COLOR")] get; [DispId(0x26), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [param: In, ComAliasName("stdole.OLE_COLOR")] set; }

        [DispId(0x27)]
        bool Highlight { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x27)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x27)] [param: In] set; }

        [DispId(40)]
        bool ShowToolbar { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(40)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(40)] [param: In] set; }

        [DispId(0x29), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void Paste();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x30)]
        void Copy();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x31)]
        void Reset();
        [DispId(50)]
        bool ReadOnly { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(50)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(50)] [param: In] set; }

        /// <summary>
        /// The setter sends the enum's underlying integer, so its numbers must match the values the
        /// COM object expects.
        /// </summary>
        [DispId(0x33)]
        global::SystemMonitor.ReportValueTypeConstants ReportValueType { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x33)] get; [DispId(0x33), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)] [param: In] set; }

        [DispId(0x34)]
        bool MonitorDuplicateInstances { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x34)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x34)] [param: In] set; }

        [DispId(0x35)]
        int DisplayFilter { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x35)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x35)] [param: In] set; }

        /// <summary>
        /// This is getter-only like Counters: the collection is obtained here and changed through
        /// its own members.
        /// </summary>
        [DispId(0x36)]
        global::SystemMonitor.LogFiles LogFiles { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x36)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        /// <summary>
        /// The setter takes the enum declared above and sends its underlying int, so sysmonLogFiles
        /// goes out as 2 and sysmonNullDataSource as -1.
        /// </summary>
        [DispId(0x37)]
        DataSourceTypeConstants DataSourceType { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x37)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x37)] [param: In] set; }

        /// <summary>
        /// The DSN string is marshaled as a BSTR in both directions, like the other string
        /// properties here.
        /// </summary>
        [DispId(0x38)]
        string SqlDsnName { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x38)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x38)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }

        /// <summary>
        /// This is marshaled the same way as SqlDsnName, under its own dispatch id 0x39.
        /// </summary>
        [DispId(0x39)]
        string SqlLogSetName { [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x39)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x39)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }
    }
}
