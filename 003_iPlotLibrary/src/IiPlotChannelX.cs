/*
 * Declares a managed COM interop view of a channel object so .NET code can read and write values
 * addressed by an int Index, add values singly or as arrays, query minimum, maximum and mean
 * figures, and save, load, log, clear or hit-test channel data. No member has a body: the runtime
 * forwards every call to the COM object behind the interface, marshals each argument as its
 * attribute says, and turns a failing HRESULT into an exception. Indexed properties appear as get_
 * and set_ method pairs that share one DispId, and the interface extends IiPlotChannelCustomX.
 */
namespace iPlotLibrary
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// The GUID together with ComImport ties this interface to the native interface with that IID,
    /// which QueryInterface uses, so the GUID must not change. The short 4160 is a TypeLibTypeFlags
    /// combination, FDual (64) plus FDispatchable (4096), so the interface can be bound through its
    /// vtable or through IDispatch. Vtable binding follows declaration order, not DispId order, so
    /// members must stay where they are even where DispIds are not ascending, as with 36 to 41
    /// declared after 800.
    /// </summary>
    [GuidAttribute("02537798-A7C9-42D3-A8EE-70088290EAA4")]
    [ComImportAttribute()]
    [TypeLibTypeAttribute(((short)4160))]
    public interface IiPlotChannelX : IiPlotChannelCustomX
    {
        
        /// <summary>
        /// Getter half of an indexed property; it shares DispId 31 with set_DataY, so late-bound
        /// callers see one property that takes Index. Index goes out as a 32-bit int with no
        /// managed range check. Any check is up to the COM object, and if it reports failure
        /// through the HRESULT the runtime throws instead of returning a value.
        /// </summary>
        [DispIdAttribute(31)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAsAttribute(UnmanagedType.R8)]
        double get_DataY(
            [In()]
            [MarshalAsAttribute(UnmanagedType.I4)]
            int Index);
        
        /// <summary>
        /// Setter for the same DispId 31. The index argument comes first and the new value last,
        /// and it keeps the same Index type as get_DataY. That match is what lets the two act as
        /// one property.
        /// </summary>
        [DispIdAttribute(31)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_DataY(
            [In()]
            [MarshalAsAttribute(UnmanagedType.I4)]
            int Index, 
            [In()]
            [MarshalAsAttribute(UnmanagedType.R8)]
            double Value);
        
        /// <summary>
        /// VariantBool sends the result back as a 16-bit VARIANT_BOOL, where true is -1 (0xFFFF)
        /// and false is 0, and the marshaler turns that into a C# bool.
        /// </summary>
        [DispIdAttribute(32)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAsAttribute(UnmanagedType.VariantBool)]
        bool get_DataNull(
            [In()]
            [MarshalAsAttribute(UnmanagedType.I4)]
            int Index);
        
        /// <summary>
        /// Setter paired with get_DataNull under DispId 32. A C# true goes out as -1 and false as
        /// 0.
        /// </summary>
        [DispIdAttribute(32)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_DataNull(
            [In()]
            [MarshalAsAttribute(UnmanagedType.I4)]
            int Index, 
            [In()]
            [MarshalAsAttribute(UnmanagedType.VariantBool)]
            bool Value);
        
        /// <summary>
        /// Both coordinates pass by value as 8-byte doubles, and the int result comes back as I4.
        /// R8 marshaling copies the bit pattern, so NaN or infinity reach the native side unchanged
        /// and only the COM object decides how to treat them.
        /// </summary>
        [DispIdAttribute(34)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAsAttribute(UnmanagedType.I4)]
        int AddXY(
            [In()]
            [MarshalAsAttribute(UnmanagedType.R8)]
            double X, 
            [In()]
            [MarshalAsAttribute(UnmanagedType.R8)]
            double Y);
        
        /// <summary>
        /// Takes no arguments and returns nothing. Without PreserveSig the HRESULT stays hidden and
        /// only surfaces as an exception when it signals failure.
        /// </summary>
        [DispIdAttribute(35)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Clear();
        
        /// <summary>
        /// FileName marshals as a BSTR, a length-prefixed UTF-16 string that the marshaler
        /// allocates for the call and frees afterwards. A null string goes across as a null BSTR,
        /// and what happens then is decided by the COM object.
        /// </summary>
        [DispIdAttribute(42)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SavePropertiesToFile(
            [In()]
            [MarshalAs(UnmanagedType.BStr)]
            string FileName);
        
        /// <summary>
        /// Paired with SavePropertiesToFile through DispIds 42 and 43. The path text is handed over
        /// as a BSTR with no managed checks on existence or format.
        /// </summary>
        [DispIdAttribute(43)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void LoadPropertiesFromFile(
            [In()]
            [MarshalAs(UnmanagedType.BStr)]
            string FileName);
        
        /// <summary>
        /// Same BSTR path marshaling as the properties methods, but under its own DispId 44.
        /// Callers must not swap it with SavePropertiesToFile, because both take one string and a
        /// mix-up would still compile.
        /// </summary>
        [DispIdAttribute(44)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SaveDataToFile(
            [In()]
            [MarshalAs(UnmanagedType.BStr)]
            string FileName);
        
        /// <summary>
        /// ClearPreviousData is a second VARIANT_BOOL argument after FileName. Argument order is
        /// fixed for both vtable calls and positional IDispatch calls.
        /// </summary>
        [DispIdAttribute(45)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void LoadDataFromFile(
            [In()]
            [MarshalAs(UnmanagedType.BStr)]
            string FileName, 
            [In()]
            [MarshalAs(UnmanagedType.VariantBool)]
            bool ClearPreviousData);
        
        /// <summary>
        /// Append crosses as a VARIANT_BOOL. LogActivate and LogDeactivate use the adjacent DispIds
        /// 50 and 51.
        /// </summary>
        [DispIdAttribute(50)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void LogActivate(
            [In()]
            [MarshalAs(UnmanagedType.VariantBool)]
            bool Append);
        
        /// <summary>
        /// Takes no arguments; like the other void members, its only failure signal is an exception
        /// raised from a failing HRESULT.
        /// </summary>
        [DispIdAttribute(51)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void LogDeactivate();
        
        /// <summary>
        /// GetXMin through GetYMean (DispIds 55 to 60) take no arguments and return 8-byte doubles.
        /// The managed side only receives whatever number the COM object reports, including on an
        /// empty channel.
        /// </summary>
        [DispIdAttribute(55)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAsAttribute(UnmanagedType.R8)]
        double GetXMin();
        
        [DispIdAttribute(56)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAsAttribute(UnmanagedType.R8)]
        double GetXMax();
        
        [DispIdAttribute(57)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAsAttribute(UnmanagedType.R8)]
        double GetXMean();
        
        /// <summary>
        /// The Y counterparts start here, with the same no-argument, double-return shape as the X
        /// methods above.
        /// </summary>
        [DispIdAttribute(58)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAsAttribute(UnmanagedType.R8)]
        double GetYMin();
        
        [DispIdAttribute(59)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAsAttribute(UnmanagedType.R8)]
        double GetYMax();
        
        [DispIdAttribute(60)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAsAttribute(UnmanagedType.R8)]
        double GetYMean();
        
        /// <summary>
        /// Getter of DispId 61, with set_DataMarkerShow as its setter. Compare
        /// get_DataMarkerShowing further down, which has a getter only and so is read-only through
        /// this interface.
        /// </summary>
        [DispIdAttribute(61)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAsAttribute(UnmanagedType.VariantBool)]
        bool get_DataMarkerShow(
            [In()]
            [MarshalAsAttribute(UnmanagedType.I4)]
            int Index);
        
        [DispIdAttribute(61)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_DataMarkerShow(
            [In()]
            [MarshalAsAttribute(UnmanagedType.I4)]
            int Index, 
            [In()]
            [MarshalAsAttribute(UnmanagedType.VariantBool)]
            bool Value);
        
        /// <summary>
        /// TxiPlotMarkerStyle has no MarshalAs, so it crosses as the enum's underlying integer. Its
        /// member values must match the numbers the COM object expects.
        /// </summary>
        [DispIdAttribute(62)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        TxiPlotMarkerStyle get_DataMarkerStyle(
            [In()]
            [MarshalAsAttribute(UnmanagedType.I4)]
            int Index);
        
        [DispIdAttribute(62)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_DataMarkerStyle(
            [In()]
            [MarshalAsAttribute(UnmanagedType.I4)]
            int Index, 
            [In()]
            TxiPlotMarkerStyle Value);
        
        /// <summary>
        /// UnmanagedType.Struct marshals each object as a VARIANT. A double[] therefore goes across
        /// as a SAFEARRAY of R8, and the native side can read its element type and bounds. Other
        /// objects marshal as whatever VARIANT type the runtime picks for them.
        /// </summary>
        [DispIdAttribute(66)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void AddXYArrays(
            [In()]
            [MarshalAs(UnmanagedType.Struct)]
            object XData, 
            [In()]
            [MarshalAs(UnmanagedType.Struct)]
            object YData);
        
        /// <summary>
        /// Getter of the indexed DispId 70 property. It uses the same Index and VARIANT_BOOL
        /// conventions as DataNull.
        /// </summary>
        [DispIdAttribute(70)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAsAttribute(UnmanagedType.VariantBool)]
        bool get_DataEmpty(
            [In()]
            [MarshalAsAttribute(UnmanagedType.I4)]
            int Index);
        
        [DispIdAttribute(70)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_DataEmpty(
            [In()]
            [MarshalAsAttribute(UnmanagedType.I4)]
            int Index, 
            [In()]
            [MarshalAsAttribute(UnmanagedType.VariantBool)]
            bool Value);
        
        /// <summary>
        /// OPCActivate and OPCDeactivate (DispIds 82 and 83) take no arguments and return nothing.
        /// </summary>
        [DispIdAttribute(82)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OPCActivate();
        
        [DispIdAttribute(83)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OPCDeactivate();
        
        /// <summary>
        /// Size is a plain 32-bit int. Zero or negative values pass through unchanged, since
        /// nothing on the managed side checks them.
        /// </summary>
        [DispIdAttribute(97)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void DeletePoints(
            [In()]
            [MarshalAsAttribute(UnmanagedType.I4)]
            int Size);
        
        /// <summary>
        /// Takes a single VARIANT, unlike AddXYArrays, which takes two. The shape of the array
        /// passed in must be whatever the COM object accepts for this one argument.
        /// </summary>
        [DispIdAttribute(103)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void AddXYArray(
            [In()]
            [MarshalAs(UnmanagedType.Struct)]
            object Data);
        
        /// <summary>
        /// ComAliasName records that the uint is an OLE_COLOR, laid out as 0x00BBGGRR with red in
        /// the low byte. Pure red is 0x000000FF here, while .NET Color.Red.ToArgb() gives
        /// 0xFFFF0000. ColorTranslator.ToOle and FromOle convert between the two, and passing a raw
        /// ToArgb value would not give the same color.
        /// </summary>
        [DispIdAttribute(104)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.U4)]
        [return: ComAliasName("stdole.OLE_COLOR")]
        uint get_DataTraceLineColor(
            [In()]
            [MarshalAsAttribute(UnmanagedType.I4)]
            int Index);
        
        /// <summary>
        /// Setter for DispId 104. It expects the same OLE_COLOR layout, so a value read by the
        /// getter can be written back unchanged.
        /// </summary>
        [DispIdAttribute(104)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_DataTraceLineColor(
            [In()]
            [MarshalAsAttribute(UnmanagedType.I4)]
            int Index, 
            [In()]
            [MarshalAs(UnmanagedType.U4)]
            [ComAliasName("stdole.OLE_COLOR")]
            uint Value);
        
        /// <summary>
        /// The width crosses as a 32-bit int in both directions. Its unit and valid range are set
        /// by the COM object.
        /// </summary>
        [DispIdAttribute(105)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAsAttribute(UnmanagedType.I4)]
        int get_DataTraceLineWidth(
            [In()]
            [MarshalAsAttribute(UnmanagedType.I4)]
            int Index);
        
        [DispIdAttribute(105)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_DataTraceLineWidth(
            [In()]
            [MarshalAsAttribute(UnmanagedType.I4)]
            int Index, 
            [In()]
            [MarshalAsAttribute(UnmanagedType.I4)]
            int Value);
        
        /// <summary>
        /// TxiPlotLineStyle crosses as its underlying integer, like the other enum parameters here.
        /// </summary>
        [DispIdAttribute(106)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        TxiPlotLineStyle get_DataTraceLineStyle(
            [In()]
            [MarshalAsAttribute(UnmanagedType.I4)]
            int Index);
        
        [DispIdAttribute(106)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_DataTraceLineStyle(
            [In()]
            [MarshalAsAttribute(UnmanagedType.I4)]
            int Index, 
            [In()]
            TxiPlotLineStyle Value);
        
        [DispIdAttribute(107)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAsAttribute(UnmanagedType.I4)]
        int get_DataMarkerSize(
            [In()]
            [MarshalAsAttribute(UnmanagedType.I4)]
            int Index);
        
        [DispIdAttribute(107)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_DataMarkerSize(
            [In()]
            [MarshalAsAttribute(UnmanagedType.I4)]
            int Index, 
            [In()]
            [MarshalAsAttribute(UnmanagedType.I4)]
            int Value);
        
        [DispIdAttribute(108)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.U4)]
        [return: ComAliasName("stdole.OLE_COLOR")]
        uint get_DataMarkerPenColor(
            [In()]
            [MarshalAsAttribute(UnmanagedType.I4)]
            int Index);
        
        [DispIdAttribute(108)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_DataMarkerPenColor(
            [In()]
            [MarshalAsAttribute(UnmanagedType.I4)]
            int Index, 
            [In()]
            [MarshalAs(UnmanagedType.U4)]
            [ComAliasName("stdole.OLE_COLOR")]
            uint Value);
        
        /// <summary>
        /// TxPenStyle is the same enum used by the bar pen style at DispId 118, so one value works
        /// for both.
        /// </summary>
        [DispIdAttribute(109)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        TxPenStyle get_DataMarkerPenStyle(
            [In()]
            [MarshalAsAttribute(UnmanagedType.I4)]
            int Index);
        
        [DispIdAttribute(109)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_DataMarkerPenStyle(
            [In()]
            [MarshalAsAttribute(UnmanagedType.I4)]
            int Index, 
            [In()]
            TxPenStyle Value);
        
        [DispIdAttribute(110)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAsAttribute(UnmanagedType.I4)]
        int get_DataMarkerPenWidth(
            [In()]
            [MarshalAsAttribute(UnmanagedType.I4)]
            int Index);
        
        [DispIdAttribute(110)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_DataMarkerPenWidth(
            [In()]
            [MarshalAsAttribute(UnmanagedType.I4)]
            int Index, 
            [In()]
            [MarshalAsAttribute(UnmanagedType.I4)]
            int Value);
        
        /// <summary>
        /// This uses the same OLE_COLOR layout as the trace and marker pen colors; see
        /// get_DataTraceLineColor for a worked value.
        /// </summary>
        [DispIdAttribute(111)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.U4)]
        [return: ComAliasName("stdole.OLE_COLOR")]
        uint get_DataMarkerBrushColor(
            [In()]
            [MarshalAsAttribute(UnmanagedType.I4)]
            int Index);
        
        [DispIdAttribute(111)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_DataMarkerBrushColor(
            [In()]
            [MarshalAsAttribute(UnmanagedType.I4)]
            int Index, 
            [In()]
            [MarshalAs(UnmanagedType.U4)]
            [ComAliasName("stdole.OLE_COLOR")]
            uint Value);
        
        /// <summary>
        /// TxBrushStyle is shared with the bar brush style at DispId 120.
        /// </summary>
        [DispIdAttribute(112)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        TxBrushStyle get_DataMarkerBrushStyle(
            [In()]
            [MarshalAsAttribute(UnmanagedType.I4)]
            int Index);
        
        [DispIdAttribute(112)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_DataMarkerBrushStyle(
            [In()]
            [MarshalAsAttribute(UnmanagedType.I4)]
            int Index, 
            [In()]
            TxBrushStyle Value);
        
        /// <summary>
        /// The getter's BSTR is copied into a managed string and freed by the marshaler. The setter
        /// accepts a string of any length, and how many characters are used is up to the COM
        /// object.
        /// </summary>
        [DispIdAttribute(133)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_DataMarkerCharacter(
            [In()]
            [MarshalAsAttribute(UnmanagedType.I4)]
            int Index);
        
        [DispIdAttribute(133)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_DataMarkerCharacter(
            [In()]
            [MarshalAsAttribute(UnmanagedType.I4)]
            int Index, 
            [In()]
            [MarshalAs(UnmanagedType.BStr)]
            string Value);
        
        /// <summary>
        /// Getter only, DispId 150. Unlike DataMarkerShow there is no setter, so callers can read
        /// this value but not assign it.
        /// </summary>
        [DispIdAttribute(150)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAsAttribute(UnmanagedType.VariantBool)]
        bool get_DataMarkerShowing(
            [In()]
            [MarshalAsAttribute(UnmanagedType.I4)]
            int Index);
        
        /// <summary>
        /// Takes no arguments and returns nothing. It is the only member named for recalculating
        /// the min, max and mean figures returned by GetXMin through GetYMean.
        /// </summary>
        [DispIdAttribute(155)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ReCalcRunningMinMaxMean();
        
        /// <summary>
        /// DispIds 156 to 159 are getter-only indexed doubles, with no setters in this interface.
        /// </summary>
        [DispIdAttribute(156)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAsAttribute(UnmanagedType.R8)]
        double get_DataXDrawMax(
            [In()]
            [MarshalAsAttribute(UnmanagedType.I4)]
            int Index);
        
        [DispIdAttribute(157)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAsAttribute(UnmanagedType.R8)]
        double get_DataXDrawMin(
            [In()]
            [MarshalAsAttribute(UnmanagedType.I4)]
            int Index);
        
        [DispIdAttribute(158)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAsAttribute(UnmanagedType.R8)]
        double get_DataYDrawMax(
            [In()]
            [MarshalAsAttribute(UnmanagedType.I4)]
            int Index);
        
        [DispIdAttribute(159)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAsAttribute(UnmanagedType.R8)]
        double get_DataYDrawMin(
            [In()]
            [MarshalAsAttribute(UnmanagedType.I4)]
            int Index);
        
        /// <summary>
        /// Sends a double and gets back a BSTR that is copied into a managed string. The formatting
        /// is done by the COM object, not by .NET.
        /// </summary>
        [DispIdAttribute(160)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetXValueText(
            [In()]
            [MarshalAsAttribute(UnmanagedType.R8)]
            double Value);
        
        [DispIdAttribute(161)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetYValueText(
            [In()]
            [MarshalAsAttribute(UnmanagedType.R8)]
            double Value);
        
        /// <summary>
        /// X, Y, Empty and Null are all In/Out, so their current values go in and the native
        /// results are copied back into the caller's variables.
        /// </summary>
        [DispIdAttribute(162)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void GetXYEmptyNull(
            [In()]
            [MarshalAsAttribute(UnmanagedType.I4)]
            int Index, 
            [In()]
            [Out()]
            [MarshalAsAttribute(UnmanagedType.R8)]
            ref double X, 
            [In()]
            [Out()]
            [MarshalAsAttribute(UnmanagedType.R8)]
            ref double Y, 
            [In()]
            [Out()]
            [MarshalAsAttribute(UnmanagedType.VariantBool)]
            ref bool Empty, 
            [In()]
            [Out()]
            [MarshalAsAttribute(UnmanagedType.VariantBool)]
            ref bool Null);
        
        /// <summary>
        /// OPCActivateSuspend, OPCUpdateResume and OPCUpdateSuspend (DispIds 164 to 166) take no
        /// arguments and return nothing.
        /// </summary>
        [DispIdAttribute(164)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OPCActivateSuspend();
        
        [DispIdAttribute(165)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OPCUpdateResume();
        
        [DispIdAttribute(166)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OPCUpdateSuspend();
        
        /// <summary>
        /// X and Y here are 32-bit ints, unlike the double X and Y used elsewhere, and the answer
        /// comes back as a VARIANT_BOOL. DispId 800 is far from the others, but that does not
        /// affect vtable order, which follows declaration.
        /// </summary>
        [DispIdAttribute(800)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAsAttribute(UnmanagedType.VariantBool)]
        bool HitTest(
            [In()]
            [MarshalAsAttribute(UnmanagedType.I4)]
            int X, 
            [In()]
            [MarshalAsAttribute(UnmanagedType.I4)]
            int Y);
        
        /// <summary>
        /// YValue is In/Out by ref, so C# requires it to be assigned before the call. Its starting
        /// value is sent in, and whatever the native side writes is copied back. The VARIANT_BOOL
        /// return travels separately from YValue.
        /// </summary>
        [DispIdAttribute(36)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAsAttribute(UnmanagedType.VariantBool)]
        bool GetYInterpolated(
            [In()]
            [MarshalAsAttribute(UnmanagedType.R8)]
            double XValue, 
            [In()]
            [Out()]
            [MarshalAsAttribute(UnmanagedType.R8)]
            ref double YValue);
        
        /// <summary>
        /// AddXNull, like AddXEmpty at DispId 71, takes only an X double and returns an I4 int.
        /// </summary>
        [DispIdAttribute(37)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAsAttribute(UnmanagedType.I4)]
        int AddXNull(
            [In()]
            [MarshalAsAttribute(UnmanagedType.R8)]
            double X);
        
        /// <summary>
        /// AddYNow, AddYElapsedTime and AddYElapsedSeconds each take only a Y double. Any X value
        /// they use is produced on the native side.
        /// </summary>
        [DispIdAttribute(38)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAsAttribute(UnmanagedType.I4)]
        int AddYNow(
            [In()]
            [MarshalAsAttribute(UnmanagedType.R8)]
            double Y);
        
        [DispIdAttribute(39)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAsAttribute(UnmanagedType.I4)]
        int AddYElapsedTime(
            [In()]
            [MarshalAsAttribute(UnmanagedType.R8)]
            double Y);
        
        /// <summary>
        /// Takes no arguments. It shares the DispId range 36 to 41 with the Y-only add methods.
        /// </summary>
        [DispIdAttribute(40)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ResetElapsedStartTime();
        
        [DispIdAttribute(41)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAsAttribute(UnmanagedType.I4)]
        int AddYElapsedSeconds(
            [In()]
            [MarshalAsAttribute(UnmanagedType.R8)]
            double Y);
        
        /// <summary>
        /// XInterval is a plain double that comes before the VARIANT YData. A double[] passed as
        /// YData marshals as a SAFEARRAY of R8, as in AddXYArrays.
        /// </summary>
        [DispIdAttribute(67)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void AddYArray(
            [In()]
            [MarshalAsAttribute(UnmanagedType.R8)]
            double XInterval, 
            [In()]
            [MarshalAs(UnmanagedType.Struct)]
            object YData);
        
        /// <summary>
        /// Same shape as AddXNull: one double in, one I4 out, under DispId 71.
        /// </summary>
        [DispIdAttribute(71)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAsAttribute(UnmanagedType.I4)]
        int AddXEmpty(
            [In()]
            [MarshalAsAttribute(UnmanagedType.R8)]
            double X);
        
        /// <summary>
        /// DispIds 113 to 120 form getter and setter pairs for bar settings, each addressed by the
        /// same Index.
        /// </summary>
        [DispIdAttribute(113)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAsAttribute(UnmanagedType.VariantBool)]
        bool get_DataBarVisible(
            [In()]
            [MarshalAsAttribute(UnmanagedType.I4)]
            int Index);
        
        [DispIdAttribute(113)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_DataBarVisible(
            [In()]
            [MarshalAsAttribute(UnmanagedType.I4)]
            int Index, 
            [In()]
            [MarshalAsAttribute(UnmanagedType.VariantBool)]
            bool Value);
        
        [DispIdAttribute(114)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAsAttribute(UnmanagedType.R8)]
        double get_DataBarReference(
            [In()]
            [MarshalAsAttribute(UnmanagedType.I4)]
            int Index);
        
        [DispIdAttribute(114)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_DataBarReference(
            [In()]
            [MarshalAsAttribute(UnmanagedType.I4)]
            int Index, 
            [In()]
            [MarshalAsAttribute(UnmanagedType.R8)]
            double Value);
        
        [DispIdAttribute(115)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAsAttribute(UnmanagedType.R8)]
        double get_DataBarWidth(
            [In()]
            [MarshalAsAttribute(UnmanagedType.I4)]
            int Index);
        
        [DispIdAttribute(115)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_DataBarWidth(
            [In()]
            [MarshalAsAttribute(UnmanagedType.I4)]
            int Index, 
            [In()]
            [MarshalAsAttribute(UnmanagedType.R8)]
            double Value);
        
        /// <summary>
        /// This uses the same OLE_COLOR byte order as the trace color; see get_DataTraceLineColor.
        /// </summary>
        [DispIdAttribute(116)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.U4)]
        [return: ComAliasName("stdole.OLE_COLOR")]
        uint get_DataBarPenColor(
            [In()]
            [MarshalAsAttribute(UnmanagedType.I4)]
            int Index);
        
        [DispIdAttribute(116)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_DataBarPenColor(
            [In()]
            [MarshalAsAttribute(UnmanagedType.I4)]
            int Index, 
            [In()]
            [MarshalAs(UnmanagedType.U4)]
            [ComAliasName("stdole.OLE_COLOR")]
            uint Value);
        
        [DispIdAttribute(117)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAsAttribute(UnmanagedType.I4)]
        int get_DataBarPenWidth(
            [In()]
            [MarshalAsAttribute(UnmanagedType.I4)]
            int Index);
        
        [DispIdAttribute(117)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_DataBarPenWidth(
            [In()]
            [MarshalAsAttribute(UnmanagedType.I4)]
            int Index, 
            [In()]
            [MarshalAsAttribute(UnmanagedType.I4)]
            int Value);
        
        [DispIdAttribute(118)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        TxPenStyle get_DataBarPenStyle(
            [In()]
            [MarshalAsAttribute(UnmanagedType.I4)]
            int Index);
        
        [DispIdAttribute(118)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_DataBarPenStyle(
            [In()]
            [MarshalAsAttribute(UnmanagedType.I4)]
            int Index, 
            [In()]
            TxPenStyle Value);
        
        [DispIdAttribute(119)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.U4)]
        [return: ComAliasName("stdole.OLE_COLOR")]
        uint get_DataBarBrushColor(
            [In()]
            [MarshalAsAttribute(UnmanagedType.I4)]
            int Index);
        
        [DispIdAttribute(119)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_DataBarBrushColor(
            [In()]
            [MarshalAsAttribute(UnmanagedType.I4)]
            int Index, 
            [In()]
            [MarshalAs(UnmanagedType.U4)]
            [ComAliasName("stdole.OLE_COLOR")]
            uint Value);
        
        [DispIdAttribute(120)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        TxBrushStyle get_DataBarBrushStyle(
            [In()]
            [MarshalAsAttribute(UnmanagedType.I4)]
            int Index);
        
        [DispIdAttribute(120)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_DataBarBrushStyle(
            [In()]
            [MarshalAsAttribute(UnmanagedType.I4)]
            int Index, 
            [In()]
            TxBrushStyle Value);
        
        /// <summary>
        /// Five doubles are passed by position in the fixed order X, High, Low, Open, Close. For
        /// example, AddHighLow(1, 10, 5, 6, 9) sends High 10, Low 5, Open 6 and Close 9 for X 1.
        /// Swapping any two at a call site still compiles but changes which value lands where.
        /// </summary>
        [DispIdAttribute(145)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAsAttribute(UnmanagedType.I4)]
        int AddHighLow(
            [In()]
            [MarshalAsAttribute(UnmanagedType.R8)]
            double X, 
            [In()]
            [MarshalAsAttribute(UnmanagedType.R8)]
            double High, 
            [In()]
            [MarshalAsAttribute(UnmanagedType.R8)]
            double Low, 
            [In()]
            [MarshalAsAttribute(UnmanagedType.R8)]
            double Open, 
            [In()]
            [MarshalAsAttribute(UnmanagedType.R8)]
            double Close);
        
        /// <summary>
        /// DispIds 146 to 149 are getter and setter pairs for the four values passed to AddHighLow,
        /// each addressed by Index.
        /// </summary>
        [DispIdAttribute(146)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAsAttribute(UnmanagedType.R8)]
        double get_DataHigh(
            [In()]
            [MarshalAsAttribute(UnmanagedType.I4)]
            int Index);
        
        [DispIdAttribute(146)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_DataHigh(
            [In()]
            [MarshalAsAttribute(UnmanagedType.I4)]
            int Index, 
            [In()]
            [MarshalAsAttribute(UnmanagedType.R8)]
            double Value);
        
        [DispIdAttribute(147)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAsAttribute(UnmanagedType.R8)]
        double get_DataLow(
            [In()]
            [MarshalAsAttribute(UnmanagedType.I4)]
            int Index);
        
        [DispIdAttribute(147)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_DataLow(
            [In()]
            [MarshalAsAttribute(UnmanagedType.I4)]
            int Index, 
            [In()]
            [MarshalAsAttribute(UnmanagedType.R8)]
            double Value);
        
        [DispIdAttribute(148)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAsAttribute(UnmanagedType.R8)]
        double get_DataOpen(
            [In()]
            [MarshalAsAttribute(UnmanagedType.I4)]
            int Index);
        
        [DispIdAttribute(148)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_DataOpen(
            [In()]
            [MarshalAsAttribute(UnmanagedType.I4)]
            int Index, 
            [In()]
            [MarshalAsAttribute(UnmanagedType.R8)]
            double Value);
        
        [DispIdAttribute(149)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAsAttribute(UnmanagedType.R8)]
        double get_DataClose(
            [In()]
            [MarshalAsAttribute(UnmanagedType.I4)]
            int Index);
        
        /// <summary>
        /// This is the last setter of the 146 to 149 group. Like the others it returns void, so a
        /// failure is seen only as an exception.
        /// </summary>
        [DispIdAttribute(149)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_DataClose(
            [In()]
            [MarshalAsAttribute(UnmanagedType.I4)]
            int Index, 
            [In()]
            [MarshalAsAttribute(UnmanagedType.R8)]
            double Value);
    }
}
