/*
 * Describes a COM data channel that holds a list of X/Y points plus its drawing, marker, logging,
 * file and OPC settings, and lets managed code call into it. Every member is marked InternalCall,
 * so the runtime's COM interop forwards each call to the native object behind the reference. The
 * interface holds no managed state; all values live in that COM object and are read or written one
 * call at a time. Strings cross as BSTRs, object-typed values as VARIANTs, and colours as uint
 * values tagged OLE_COLOR. Per-point settings take an Index argument and appear either as the
 * DataX indexer or as explicit get_/set_ method pairs.
 */
namespace iPlotLibrary
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Casting a COM object to this interface queries it for the Guid given here, so that Guid must
    /// match the native interface ID. No InterfaceType attribute is given, so the runtime treats
    /// the interface as dual and binds early-bound calls to vtable slots in declaration order.
    /// Reordering, inserting or removing any member, including a single get or set accessor, shifts
    /// every later slot and sends calls to the wrong native method. The DispIds matter only for
    /// late-bound IDispatch calls.
    /// </summary>
    [ComImport, TypeLibType(4160), Guid("33DCF5CF-F9CD-4C49-88FF-F15725B8C1CD")]
    public interface IiPlotChannelCustomX
    {
        /// <summary>
        /// Getter and setter share DispId 1 because IDispatch tells a property get from a put by
        /// invoke kind, not by ID. Every read-write property below follows the same pattern. In the
        /// vtable the getter takes its slot before the setter.
        /// </summary>
        [DispId(1)]
        string Name { [return: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.InternalCall), DispId(1)] get; [param: In, MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.InternalCall), DispId(1)] set; }
        /// <summary>
        /// With no MarshalAs given, a bool in a COM interface call is marshalled as a VARIANT_BOOL,
        /// not as a 4-byte Win32 BOOL.
        /// </summary>
        [DispId(2)]
        bool Visible { [MethodImpl(MethodImplOptions.InternalCall), DispId(2)] get; [param: In] [MethodImpl(MethodImplOptions.InternalCall), DispId(2)] set; }
        [DispId(3)]
        string TitleText { [return: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.InternalCall), DispId(3)] get; [param: In, MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.InternalCall), DispId(3)] set; }
        /// <summary>
        /// Colours are raw uint values tagged stdole.OLE_COLOR, not System.Drawing.Color. A managed
        /// Color must be converted first, for example with ColorTranslator.ToOle and a cast to
        /// uint.
        /// </summary>
        [DispId(4), ComAliasName("stdole.OLE_COLOR")]
        uint Color { [return: ComAliasName("stdole.OLE_COLOR")] [MethodImpl(MethodImplOptions.InternalCall), DispId(4)] get; [param: In, ComAliasName("stdole.OLE_COLOR")] [MethodImpl(MethodImplOptions.InternalCall), DispId(4)] set; }
        [DispId(5)]
        bool VisibleInLegend { [MethodImpl(MethodImplOptions.InternalCall), DispId(5)] get; [param: In] [MethodImpl(MethodImplOptions.InternalCall), DispId(5)] set; }
        [DispId(6)]
        int RingBufferSize { [MethodImpl(MethodImplOptions.InternalCall), DispId(6)] get; [param: In] [MethodImpl(MethodImplOptions.InternalCall), DispId(6)] set; }
        [DispId(7)]
        bool TraceVisible { [MethodImpl(MethodImplOptions.InternalCall), DispId(7)] get; [param: In] [MethodImpl(MethodImplOptions.InternalCall), DispId(7)] set; }
        /// <summary>
        /// The value travels as the underlying integer of the TxiPlotLineStyle enum. Any number
        /// cast to that enum is passed through unchecked on the managed side.
        /// </summary>
        [DispId(8)]
        TxiPlotLineStyle TraceLineStyle { [MethodImpl(MethodImplOptions.InternalCall), DispId(8)] get; [param: In] [MethodImpl(MethodImplOptions.InternalCall), DispId(8)] set; }
        [DispId(9)]
        int TraceLineWidth { [MethodImpl(MethodImplOptions.InternalCall), DispId(9)] get; [param: In] [MethodImpl(MethodImplOptions.InternalCall), DispId(9)] set; }
        [DispId(10)]
        bool MarkersVisible { [MethodImpl(MethodImplOptions.InternalCall), DispId(10)] get; [param: In] [MethodImpl(MethodImplOptions.InternalCall), DispId(10)] set; }
        [DispId(11)]
        int MarkersSize { [MethodImpl(MethodImplOptions.InternalCall), DispId(11)] get; [param: In] [MethodImpl(MethodImplOptions.InternalCall), DispId(11)] set; }
        [DispId(12)]
        TxiPlotMarkerStyle MarkersStyle { [MethodImpl(MethodImplOptions.InternalCall), DispId(12)] get; [param: In] [MethodImpl(MethodImplOptions.InternalCall), DispId(12)] set; }
        /// <summary>
        /// MarkersPenColor and MarkersBrushColor sit beside the flags MarkersPenUseChannelColor and
        /// MarkersBrushUseChannelColor. How the native side picks between the flag and the colour
        /// is not decided in this interface.
        /// </summary>
        [DispId(13), ComAliasName("stdole.OLE_COLOR")]
        uint MarkersPenColor { [return: ComAliasName("stdole.OLE_COLOR")] [MethodImpl(MethodImplOptions.InternalCall), DispId(13)] get; [param: In, ComAliasName("stdole.OLE_COLOR")] [MethodImpl(MethodImplOptions.InternalCall), DispId(13)] set; }
        [DispId(14)]
        bool MarkersPenUseChannelColor { [MethodImpl(MethodImplOptions.InternalCall), DispId(14)] get; [param: In] [MethodImpl(MethodImplOptions.InternalCall), DispId(14)] set; }
        [DispId(15)]
        TxPenStyle MarkersPenStyle { [MethodImpl(MethodImplOptions.InternalCall), DispId(15)] get; [param: In] [MethodImpl(MethodImplOptions.InternalCall), DispId(15)] set; }
        [DispId(0x10)]
        int MarkersPenWidth { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x10)] get; [param: In] [MethodImpl(MethodImplOptions.InternalCall), DispId(0x10)] set; }
        [DispId(0x11), ComAliasName("stdole.OLE_COLOR")]
        uint MarkersBrushColor { [return: ComAliasName("stdole.OLE_COLOR")] [MethodImpl(MethodImplOptions.InternalCall), DispId(0x11)] get; [param: In, ComAliasName("stdole.OLE_COLOR")] [MethodImpl(MethodImplOptions.InternalCall), DispId(0x11)] set; }
        [DispId(0x12)]
        bool MarkersBrushUseChannelColor { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x12)] get; [param: In] [MethodImpl(MethodImplOptions.InternalCall), DispId(0x12)] set; }
        [DispId(0x13)]
        TxBrushStyle MarkersBrushStyle { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x13)] get; [param: In] [MethodImpl(MethodImplOptions.InternalCall), DispId(0x13)] set; }
        /// <summary>
        /// XAxisName and YAxisName are plain BSTR strings. Nothing here checks them against the
        /// axes of a plot.
        /// </summary>
        [DispId(20)]
        string XAxisName { [return: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.InternalCall), DispId(20)] get; [param: In, MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.InternalCall), DispId(20)] set; }
        [DispId(0x15)]
        string YAxisName { [return: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.InternalCall), DispId(0x15)] get; [param: In, MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.InternalCall), DispId(0x15)] set; }
        [DispId(0x16)]
        bool XAxisTrackingEnabled { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x16)] get; [param: In] [MethodImpl(MethodImplOptions.InternalCall), DispId(0x16)] set; }
        [DispId(0x17)]
        bool YAxisTrackingEnabled { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x17)] get; [param: In] [MethodImpl(MethodImplOptions.InternalCall), DispId(0x17)] set; }
        [DispId(0x1d)]
        int Count { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x1d)] get; [param: In] [MethodImpl(MethodImplOptions.InternalCall), DispId(0x1d)] set; }
        /// <summary>
        /// IndexerName gives this indexer the COM and metadata name DataX, so C# reads and writes X
        /// values as channel[i]. A C# type can declare only one such indexer, which is why the
        /// other indexed properties below appear as get_/set_ methods.
        /// </summary>
        [IndexerName("DataX"), DispId(30)]
        double this[[In] int Index] { [MethodImpl(MethodImplOptions.InternalCall), DispId(30)] get; [param: In] [MethodImpl(MethodImplOptions.InternalCall), DispId(30)] set; }
        /// <summary>
        /// SpecialName plus the shared DispId 0x1f make get_DataY and set_DataY one indexed
        /// property, DataY, on the COM side. C# cannot call it with property syntax, so callers use
        /// the methods directly, e.g. set_DataY(3, 1.5) writes Y of point 3.
        /// </summary>
        [DispId(0x1f), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        double get_DataY([In] int Index);
        /// <summary>
        /// In every set_ method, Index comes first and the new value last, matching the argument
        /// order of a COM indexed property put.
        /// </summary>
        [SpecialName, DispId(0x1f), MethodImpl(MethodImplOptions.InternalCall)]
        void set_DataY([In] int Index, [In] double Value);
        /// <summary>
        /// DataNull, and DataEmpty further down, are separate per-point flags with their own
        /// DispIds (0x20 and 70).
        /// </summary>
        [DispId(0x20), SpecialName, MethodImpl(MethodImplOptions.InternalCall)]
        bool get_DataNull([In] int Index);
        [DispId(0x20), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        void set_DataNull([In] int Index, [In] bool Value);
        /// <summary>
        /// Takes X before Y. The int result comes straight from the native object, and nothing here
        /// interprets it.
        /// </summary>
        [DispId(0x22), MethodImpl(MethodImplOptions.InternalCall)]
        int AddXY([In] double X, [In] double Y);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x23)]
        void Clear();
        /// <summary>
        /// None of these file methods uses PreserveSig, so a failing HRESULT from the native side
        /// is raised in managed code as an exception, usually a COMException, instead of being
        /// returned. The file name is passed as a BSTR exactly as given.
        /// </summary>
        [DispId(0x2a), MethodImpl(MethodImplOptions.InternalCall)]
        void SavePropertiesToFile([In, MarshalAs(UnmanagedType.BStr)] string FileName);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x2b)]
        void LoadPropertiesFromFile([In, MarshalAs(UnmanagedType.BStr)] string FileName);
        [DispId(0x2c), MethodImpl(MethodImplOptions.InternalCall)]
        void SaveDataToFile([In, MarshalAs(UnmanagedType.BStr)] string FileName);
        /// <summary>
        /// ClearPreviousData is a separate bool argument, so a load may clear the existing data or
        /// keep it, depending on what the caller passes.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x2d)]
        void LoadDataFromFile([In, MarshalAs(UnmanagedType.BStr)] string FileName, [In] bool ClearPreviousData);
        /// <summary>
        /// LoggingActive below has only a getter. Within this interface, logging is switched only
        /// through LogActivate and LogDeactivate.
        /// </summary>
        [DispId(50), MethodImpl(MethodImplOptions.InternalCall)]
        void LogActivate([In] bool Append);
        [DispId(0x33), MethodImpl(MethodImplOptions.InternalCall)]
        void LogDeactivate();
        [DispId(0x34)]
        string LogFileName { [return: MarshalAs(UnmanagedType.BStr)] [DispId(0x34), MethodImpl(MethodImplOptions.InternalCall)] get; [param: In, MarshalAs(UnmanagedType.BStr)] [DispId(0x34), MethodImpl(MethodImplOptions.InternalCall)] set; }
        [DispId(0x35)]
        int LogBufferSize { [DispId(0x35), MethodImpl(MethodImplOptions.InternalCall)] get; [param: In] [DispId(0x35), MethodImpl(MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// Declaring only a getter gives this property a single vtable slot. Adding a setter would
        /// shift every member after it.
        /// </summary>
        [DispId(0x36)]
        bool LoggingActive { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x36)] get; }
        /// <summary>
        /// GetXMin through GetYMean are methods. The RunningXMin/RunningYMin families further down
        /// are getter-only properties with their own DispIds, so the two sets are distinct calls.
        /// </summary>
        [DispId(0x37), MethodImpl(MethodImplOptions.InternalCall)]
        double GetXMin();
        [DispId(0x38), MethodImpl(MethodImplOptions.InternalCall)]
        double GetXMax();
        [DispId(0x39), MethodImpl(MethodImplOptions.InternalCall)]
        double GetXMean();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x3a)]
        double GetYMin();
        [DispId(0x3b), MethodImpl(MethodImplOptions.InternalCall)]
        double GetYMax();
        [DispId(60), MethodImpl(MethodImplOptions.InternalCall)]
        double GetYMean();
        /// <summary>
        /// get_DataMarkerShow and set_DataMarkerShow form the indexed property DataMarkerShow under
        /// DispId 0x3d. The per-point marker style, size, pen and brush pairs below follow the same
        /// shape.
        /// </summary>
        [SpecialName, DispId(0x3d), MethodImpl(MethodImplOptions.InternalCall)]
        bool get_DataMarkerShow([In] int Index);
        [DispId(0x3d), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        void set_DataMarkerShow([In] int Index, [In] bool Value);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x3e), SpecialName]
        TxiPlotMarkerStyle get_DataMarkerStyle([In] int Index);
        [SpecialName, DispId(0x3e), MethodImpl(MethodImplOptions.InternalCall)]
        void set_DataMarkerStyle([In] int Index, [In] TxiPlotMarkerStyle Value);
        [DispId(0x3f)]
        bool MarkersAllowIndividual { [DispId(0x3f), MethodImpl(MethodImplOptions.InternalCall)] get; [param: In] [DispId(0x3f), MethodImpl(MethodImplOptions.InternalCall)] set; }
        [DispId(0x40)]
        bool Enabled { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x40)] get; [param: In] [MethodImpl(MethodImplOptions.InternalCall), DispId(0x40)] set; }
        [DispId(0x41)]
        bool PopupEnabled { [DispId(0x41), MethodImpl(MethodImplOptions.InternalCall)] get; [param: In] [DispId(0x41), MethodImpl(MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// MarshalAs Struct sends each argument as a VARIANT. A managed double[] is wrapped by the
        /// marshaller as a VARIANT holding a SAFEARRAY of doubles, and the native object reads
        /// XData and YData as two separate arrays.
        /// </summary>
        [DispId(0x42), MethodImpl(MethodImplOptions.InternalCall)]
        void AddXYArrays([In, MarshalAs(UnmanagedType.Struct)] object XData, [MarshalAs(UnmanagedType.Struct), In] object YData);
        /// <summary>
        /// Tag is passed as a VARIANT in both directions. A read returns whatever the marshaller
        /// builds from the stored VARIANT, so numbers and strings come back as new boxed values,
        /// not as the same managed objects that were stored.
        /// </summary>
        [DispId(0x44)]
        object Tag { [return: MarshalAs(UnmanagedType.Struct)] [MethodImpl(MethodImplOptions.InternalCall), DispId(0x44)] get; [param: In, MarshalAs(UnmanagedType.Struct)] [DispId(0x44), MethodImpl(MethodImplOptions.InternalCall)] set; }
        [MethodImpl(MethodImplOptions.InternalCall), DispId(70), SpecialName]
        bool get_DataEmpty([In] int Index);
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall), DispId(70)]
        void set_DataEmpty([In] int Index, [In] bool Value);
        /// <summary>
        /// RunningYMin, RunningYMax and RunningYMean are getter-only. ReCalcRunningMinMaxMean is
        /// the only member here whose name points at recomputing them.
        /// </summary>
        [DispId(0x48)]
        double RunningYMin { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x48)] get; }
        [DispId(0x49)]
        double RunningYMax { [DispId(0x49), MethodImpl(MethodImplOptions.InternalCall)] get; }
        [DispId(0x4a)]
        double RunningYMean { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x4a)] get; }
        /// <summary>
        /// The OPC settings are plain strings and numbers that are passed through. OPCActivate and
        /// OPCDeactivate below are separate calls, and the resulting state can be read back through
        /// OPCActive near the end.
        /// </summary>
        [DispId(0x4d)]
        string OPCComputerName { [return: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.InternalCall), DispId(0x4d)] get; [param: In, MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.InternalCall), DispId(0x4d)] set; }
        [DispId(0x4e)]
        string OPCServerName { [return: MarshalAs(UnmanagedType.BStr)] [DispId(0x4e), MethodImpl(MethodImplOptions.InternalCall)] get; [param: In, MarshalAs(UnmanagedType.BStr)] [DispId(0x4e), MethodImpl(MethodImplOptions.InternalCall)] set; }
        [DispId(0x4f)]
        string OPCItemName { [return: MarshalAs(UnmanagedType.BStr)] [DispId(0x4f), MethodImpl(MethodImplOptions.InternalCall)] get; [param: In, MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.InternalCall), DispId(0x4f)] set; }
        [DispId(80)]
        int OPCUpdateRate { [MethodImpl(MethodImplOptions.InternalCall), DispId(80)] get; [param: In] [DispId(80), MethodImpl(MethodImplOptions.InternalCall)] set; }
        [DispId(0x51)]
        bool OPCAutoConnect { [DispId(0x51), MethodImpl(MethodImplOptions.InternalCall)] get; [param: In] [MethodImpl(MethodImplOptions.InternalCall), DispId(0x51)] set; }
        [DispId(0x52), MethodImpl(MethodImplOptions.InternalCall)]
        void OPCActivate();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x53)]
        void OPCDeactivate();
        /// <summary>
        /// DrawStartIndex and DrawStopIndex are getter-only. The native object computes them, and
        /// callers cannot set them.
        /// </summary>
        [DispId(0x54)]
        int DrawStartIndex { [DispId(0x54), MethodImpl(MethodImplOptions.InternalCall)] get; }
        [DispId(0x55)]
        int DrawStopIndex { [DispId(0x55), MethodImpl(MethodImplOptions.InternalCall)] get; }
        [DispId(0x60)]
        int MarkersTurnOffLimit { [DispId(0x60), MethodImpl(MethodImplOptions.InternalCall)] get; [param: In] [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60)] set; }
        /// <summary>
        /// The single Size argument gives a count, not an index or a range.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x61)]
        void DeletePoints([In] int Size);
        /// <summary>
        /// DataPointSize, MaxDataPoints, Capacity and MemoryUsed are all getter-only ints reported
        /// by the native object.
        /// </summary>
        [DispId(0x63)]
        int DataPointSize { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x63)] get; }
        [DispId(100)]
        int MaxDataPoints { [DispId(100), MethodImpl(MethodImplOptions.InternalCall)] get; }
        [DispId(0x65)]
        int Capacity { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x65)] get; }
        [DispId(0x66)]
        int MemoryUsed { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x66)] get; }
        /// <summary>
        /// Unlike AddXYArrays, this takes a single VARIANT, so one array argument has to carry both
        /// X and Y data.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x67)]
        void AddXYArray([MarshalAs(UnmanagedType.Struct), In] object Data);
        /// <summary>
        /// The return: attribute marks the returned uint as OLE_COLOR, the same colour form as the
        /// channel-wide Color property.
        /// </summary>
        [return: ComAliasName("stdole.OLE_COLOR")]
        [SpecialName, DispId(0x68), MethodImpl(MethodImplOptions.InternalCall)]
        uint get_DataTraceLineColor([In] int Index);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x68), SpecialName]
        void set_DataTraceLineColor([In] int Index, [ComAliasName("stdole.OLE_COLOR"), In] uint Value);
        [SpecialName, DispId(0x69), MethodImpl(MethodImplOptions.InternalCall)]
        int get_DataTraceLineWidth([In] int Index);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x69), SpecialName]
        void set_DataTraceLineWidth([In] int Index, [In] int Value);
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall), DispId(0x6a)]
        TxiPlotLineStyle get_DataTraceLineStyle([In] int Index);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6a), SpecialName]
        void set_DataTraceLineStyle([In] int Index, [In] TxiPlotLineStyle Value);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6b), SpecialName]
        int get_DataMarkerSize([In] int Index);
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall), DispId(0x6b)]
        void set_DataMarkerSize([In] int Index, [In] int Value);
        [return: ComAliasName("stdole.OLE_COLOR")]
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6c), SpecialName]
        uint get_DataMarkerPenColor([In] int Index);
        [DispId(0x6c), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        void set_DataMarkerPenColor([In] int Index, [In, ComAliasName("stdole.OLE_COLOR")] uint Value);
        [SpecialName, DispId(0x6d), MethodImpl(MethodImplOptions.InternalCall)]
        TxPenStyle get_DataMarkerPenStyle([In] int Index);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6d), SpecialName]
        void set_DataMarkerPenStyle([In] int Index, [In] TxPenStyle Value);
        /// <summary>
        /// DispId 110 is decimal, as are 150, 160 and 800 elsewhere. The rest are written in hex,
        /// so compare IDs by value, not by how they look.
        /// </summary>
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall), DispId(110)]
        int get_DataMarkerPenWidth([In] int Index);
        [DispId(110), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        void set_DataMarkerPenWidth([In] int Index, [In] int Value);
        [return: ComAliasName("stdole.OLE_COLOR")]
        [DispId(0x6f), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        uint get_DataMarkerBrushColor([In] int Index);
        [DispId(0x6f), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        void set_DataMarkerBrushColor([In] int Index, [In, ComAliasName("stdole.OLE_COLOR")] uint Value);
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall), DispId(0x70)]
        TxBrushStyle get_DataMarkerBrushStyle([In] int Index);
        [SpecialName, DispId(0x70), MethodImpl(MethodImplOptions.InternalCall)]
        void set_DataMarkerBrushStyle([In] int Index, [In] TxBrushStyle Value);
        [DispId(0x79)]
        int Layer { [DispId(0x79), MethodImpl(MethodImplOptions.InternalCall)] get; [param: In] [DispId(0x79), MethodImpl(MethodImplOptions.InternalCall)] set; }
        [DispId(0x7a)]
        double RunningXMin { [DispId(0x7a), MethodImpl(MethodImplOptions.InternalCall)] get; }
        [DispId(0x7b)]
        double RunningXMax { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x7b)] get; }
        [DispId(0x7c)]
        double RunningXMean { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x7c)] get; }
        /// <summary>
        /// The data-cursor text and value properties are getter-only. The native object fills them
        /// in, and managed code only reads them.
        /// </summary>
        [DispId(0x7d)]
        string DataCursorXText { [return: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.InternalCall), DispId(0x7d)] get; }
        [DispId(0x7e)]
        string DataCursorYText { [return: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.InternalCall), DispId(0x7e)] get; }
        [DispId(0x7f)]
        double DataCursorXValue { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x7f)] get; }
        [DispId(0x80)]
        double DataCursorYValue { [MethodImpl(MethodImplOptions.InternalCall), DispId(0x80)] get; }

        [DispId(130)]
        bool UserSelected { [MethodImpl(MethodImplOptions.InternalCall), DispId(130)] get; [param: In] [DispId(130), MethodImpl(MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// MarkersFont is a stdole.IFontDisp interface pointer, so the project needs the stdole
        /// interop types. The getter returns a runtime callable wrapper around the native font
        /// object, and a value being set must itself implement IFontDisp.
        /// </summary>
        [ComAliasName("stdole.IFontDisp"), DispId(0x83)]
        stdole.IFontDisp MarkersFont { [return: ComAliasName("stdole.IFontDisp")] [return: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.InternalCall), DispId(0x83)] get; [param: In, MarshalAs(UnmanagedType.Interface), ComAliasName("stdole.IFontDisp")] [MethodImpl(MethodImplOptions.InternalCall), DispId(0x83)] set; }
        [DispId(0x84), ComAliasName("stdole.OLE_COLOR")]
        uint MarkersFontColor { [return: ComAliasName("stdole.OLE_COLOR")] [DispId(0x84), MethodImpl(MethodImplOptions.InternalCall)] get; [param: In, ComAliasName("stdole.OLE_COLOR")] [MethodImpl(MethodImplOptions.InternalCall), DispId(0x84)] set; }
        /// <summary>
        /// DataMarkerCharacter is passed per point as a BSTR, so it accepts a whole string, not a
        /// single char.
        /// </summary>
        [return: MarshalAs(UnmanagedType.BStr)]
        [SpecialName, DispId(0x85), MethodImpl(MethodImplOptions.InternalCall)]
        string get_DataMarkerCharacter([In] int Index);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x85), SpecialName]
        void set_DataMarkerCharacter([In] int Index, [In, MarshalAs(UnmanagedType.BStr)] string Value);
        /// <summary>
        /// Getter-only, with DispId 150, separate from the read-write DataMarkerShow at 0x3d. The
        /// two are different native calls.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(150), SpecialName]
        bool get_DataMarkerShowing([In] int Index);
        [DispId(0x9b), MethodImpl(MethodImplOptions.InternalCall)]
        void ReCalcRunningMinMaxMean();
        /// <summary>
        /// The four Draw min/max getters each have their own DispId and no setter, so each is an
        /// independent read-only indexed property.
        /// </summary>
        [DispId(0x9c), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        double get_DataXDrawMax([In] int Index);
        [DispId(0x9d), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        double get_DataXDrawMin([In] int Index);
        [DispId(0x9e), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        double get_DataYDrawMax([In] int Index);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x9f)]
        double get_DataYDrawMin([In] int Index);
        /// <summary>
        /// GetXValueText and GetYValueText take any double, not only a stored point. The formatting
        /// of the returned BSTR is done by the native object.
        /// </summary>
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.InternalCall), DispId(160)]
        string GetXValueText([In] double Value);
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xa1)]
        string GetYValueText([In] double Value);
        /// <summary>
        /// X, Y, Empty and Null are [In, Out] refs, so the results come back through them. Pass
        /// initialised variables, because their entry values cross into the call too.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xa2)]
        void GetXYEmptyNull([In] int Index, [In, Out] ref double X, [In, Out] ref double Y, [In, Out] ref bool Empty, [In, Out] ref bool Null);
        /// <summary>
        /// OPCGroupName is the last read-write OPC setting and is declared after the OPC methods
        /// above. Its vtable slot follows that declaration order, not its grouping by meaning.
        /// </summary>
        [DispId(0xa3)]
        string OPCGroupName { [return: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.InternalCall), DispId(0xa3)] get; [param: In, MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.InternalCall), DispId(0xa3)] set; }
        /// <summary>
        /// OPCActivateSuspend, OPCUpdateResume and OPCUpdateSuspend are three separate native calls
        /// with no arguments, and nothing in this interface ties them to a required order.
        /// </summary>
        [DispId(0xa4), MethodImpl(MethodImplOptions.InternalCall)]
        void OPCActivateSuspend();
        [DispId(0xa5), MethodImpl(MethodImplOptions.InternalCall)]
        void OPCUpdateResume();
        [DispId(0xa6), MethodImpl(MethodImplOptions.InternalCall)]
        void OPCUpdateSuspend();
        /// <summary>
        /// OPCActive and OPCQualityGood are getter-only status values reported by the native
        /// object.
        /// </summary>
        [DispId(0xa7)]
        bool OPCActive { [MethodImpl(MethodImplOptions.InternalCall), DispId(0xa7)] get; }
        [DispId(0xa8)]
        bool OPCQualityGood { [MethodImpl(MethodImplOptions.InternalCall), DispId(0xa8)] get; }
        /// <summary>
        /// HitTest takes integer X and Y coordinates, unlike the double data values elsewhere. It
        /// is the last vtable slot, so new members can only be appended after it.
        /// </summary>
        [DispId(800), MethodImpl(MethodImplOptions.InternalCall)]
        bool HitTest([In] int X, [In] int Y);
    }
}
