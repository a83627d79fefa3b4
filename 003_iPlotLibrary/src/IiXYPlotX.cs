/*
 * Declares the managed view of a COM plotting control's automation interface, so .NET code can
 * drive the unmanaged object through interop without any managed implementation. No method has a
 * body: the runtime forwards each call to the COM object, converting strings to BSTRs, object
 * values to VARIANTs and interface results to runtime-callable wrappers. The members form families
 * that pass int values between them: Add methods return an int, Delete methods and get_ accessors
 * take an int Index, GetXxxIndexByName methods turn a name into an int, and RemoveAll methods take
 * nothing. No state is kept on the managed side; every call reads or changes the control itself.
 */
namespace iPlotLibrary
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// The GUID must match an interface the COM object answers to in QueryInterface; casting an
    /// object to this type does that query and throws InvalidCastException when the object refuses
    /// it. ComImport tells the runtime that the type is defined by the COM object, so call frames
    /// are built only from the signatures and attributes here.
    /// </summary>
    [GuidAttribute("D00867CE-685E-462C-AFBC-C3DA09F84B28")]
    [ComImport()]
    [TypeLibType(((short)(4160)))]
    public interface IiXYPlotX : IiPlotCustomX
    {
        
        /// <summary>
        /// Two numbers tie each member to the control: the DispId, used by late-bound IDispatch
        /// calls, and the position in this declaration, used as the vtable slot by early-bound
        /// calls. Changing a DispId, or reordering or inserting members in the middle of the list,
        /// sends calls to a different member of the control.
        /// </summary>
        [DispId(-552)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void AboutBox();
        
        /// <summary>
        /// SpecialName with the get_ prefix gives this method the shape of an indexed property
        /// accessor. Index goes to the control unchanged, and the interface pointer that comes back
        /// is wrapped in a runtime-callable wrapper typed as iPlotLegendX; a failing HRESULT from
        /// the control is raised as a managed exception.
        /// </summary>
        [DispId(8)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        iPlotLegendX get_Legend([In()] int Index);
        
        /// <summary>
        /// Follows the same pattern as get_Legend, but the returned wrapper is typed as
        /// iPlotToolBarX.
        /// </summary>
        [DispId(5)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        iPlotToolBarX get_ToolBar([In()] int Index);
        
        /// <summary>
        /// DispId 95 sits out of sequence with its neighbours; DispIds do not have to be
        /// consecutive, and the slot order still comes from where the member is declared.
        /// </summary>
        [DispId(95)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        iPlotDataViewX get_DataView([In()] int Index);
        
        [DispId(26)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void DisableLayoutManager();
        
        [DispId(27)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void EnableLayoutManager();
        
        [DispId(46)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void DisableAllTracking();
        
        [DispId(47)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void EnableAllTracking();
        
        /// <summary>
        /// The Add methods take no arguments and return the int produced by the control, which is
        /// handed back to the caller unchanged.
        /// </summary>
        [DispId(6)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int AddXAxis();
        
        [DispId(7)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int AddYAxis();
        
        [DispId(10)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int AddLegend();
        
        [DispId(11)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int AddToolBar();
        
        [DispId(12)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int AddDataView();
        
        [DispId(4)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int AddChannel();
        
        /// <summary>
        /// The RemoveAll methods take no arguments and return nothing, so the caller gets no count
        /// or status back from them.
        /// </summary>
        [DispId(13)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void RemoveAllXAxes();
        
        [DispId(14)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void RemoveAllYAxes();
        
        [DispId(15)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void RemoveAllLegends();
        
        [DispId(16)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void RemoveAllToolBars();
        
        [DispId(17)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void RemoveAllDataViews();
        
        [DispId(18)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void RemoveAllChannels();
        
        /// <summary>
        /// The Delete methods pass Index through as a plain int; bounds are checked only by the
        /// control, and an error it reports surfaces as an exception.
        /// </summary>
        [DispId(48)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void DeleteToolBar([In()] int Index);
        
        [DispId(49)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void DeleteLegend([In()] int Index);
        
        [DispId(50)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void DeleteXAxis([In()] int Index);
        
        [DispId(51)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void DeleteYAxis([In()] int Index);
        
        [DispId(52)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void DeleteChannel([In()] int Index);
        
        [DispId(53)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void DeleteDataView([In()] int Index);
        
        [DispId(54)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ShowPropertyEditor();
        
        [DispId(60)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void RemoveAllAnnotations();
        
        [DispId(61)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void DeleteAnnotation([In()] int Index);
        
        [DispId(62)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int AddAnnotation();
        
        /// <summary>
        /// Value is marshalled as a BSTR for the call. The name is matched inside the control and
        /// the int result comes back unchanged.
        /// </summary>
        [DispId(65)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int GetChannelIndexByName([In()] [MarshalAs(UnmanagedType.BStr)] string Value);
        
        [DispId(66)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int GetXAxisIndexByName([In()] [MarshalAs(UnmanagedType.BStr)] string Value);
        
        [DispId(67)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int GetYAxisIndexByName([In()] [MarshalAs(UnmanagedType.BStr)] string Value);
        
        [DispId(69)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void PrintChart();
        
        [DispId(70)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void CopyToClipBoard();
        
        [DispId(78)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Save();
        
        /// <summary>
        /// The result arrives as an stdole.IPictureDisp wrapper; ComAliasName records the
        /// type-library name of that type for tools that read this metadata.
        /// </summary>
        [DispId(72)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [return: ComAliasName("stdole.IPictureDisp")]
        stdole.IPictureDisp GetSnapShotPicture();
        
        [DispId(73)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void RepaintAll();
        
        /// <summary>
        /// BeginUpdate, EndUpdate, Lock and Unlock are separate calls with no arguments, and the
        /// interface ties none of them to another; any pairing is left to the caller.
        /// </summary>
        [DispId(74)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void BeginUpdate();
        
        [DispId(75)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void EndUpdate();
        
        [DispId(76)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Lock();
        
        [DispId(77)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Unlock();
        
        [DispId(79)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ClearAllData();
        
        /// <summary>
        /// Data is marshalled as a VARIANT (UnmanagedType.Struct on an object), so a managed array
        /// passed here travels as a SAFEARRAY inside that VARIANT. XValue is passed as a plain
        /// double next to it.
        /// </summary>
        [DispId(80)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void AddDataArray([In()] double XValue, [In()] [MarshalAs(UnmanagedType.Struct)] object Data);
        
        [DispId(81)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        double GetNow();
        
        /// <summary>
        /// Each file method passes FileName as a BSTR; opening, reading and writing the file all
        /// happen inside the control.
        /// </summary>
        [DispId(82)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SavePropertiesToFile([In()] [MarshalAs(UnmanagedType.BStr)] string FileName);
        
        [DispId(83)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void LoadPropertiesFromFile([In()] [MarshalAs(UnmanagedType.BStr)] string FileName);
        
        [DispId(84)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SaveDataToFile([In()] [MarshalAs(UnmanagedType.BStr)] string FileName);
        
        [DispId(85)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void LoadDataFromFile([In()] [MarshalAs(UnmanagedType.BStr)] string FileName);
        
        /// <summary>
        /// Append is a bool in a COM interface method, so by default it is marshalled as a
        /// VARIANT_BOOL rather than a one-byte value.
        /// </summary>
        [DispId(88)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void LogActivate([In()] bool Append);
        
        [DispId(89)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void LogDeactivate();
        
        [DispId(94)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int AddDataCursor();
        
        [DispId(96)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void DeleteDataCursor([In()] int Index);
        
        [DispId(103)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void RemoveAllDataCursors();
        
        [DispId(97)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int AddLimit();
        
        [DispId(98)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void DeleteLimit([In()] int Index);
        
        [DispId(99)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void RemoveAllLimits();
        
        [DispId(100)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SaveImageToBitmap([In()] [MarshalAs(UnmanagedType.BStr)] string FileName);
        
        [DispId(101)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SaveImageToMetaFile([In()] [MarshalAs(UnmanagedType.BStr)] string FileName);
        
        /// <summary>
        /// Compression and Progressive pass through unchanged. GetBytesJPEG takes the same pair, so
        /// the two paths can be given matching settings.
        /// </summary>
        [DispId(102)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SaveImageToJPEG([In()] [MarshalAs(UnmanagedType.BStr)] string FileName, [In()] int Compression, [In()] bool Progressive);
        
        [DispId(104)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SaveTranslationsToFile([In()] [MarshalAs(UnmanagedType.BStr)] string FileName);
        
        [DispId(105)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void LoadTranslationsFromFile([In()] [MarshalAs(UnmanagedType.BStr)] string FileName);
        
        [DispId(106)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void RemoveAllTranslations();
        
        [DispId(107)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void DeleteTranslation([In()] int Index);
        
        /// <summary>
        /// OriginalString and ReplacementString each travel as their own BSTR, and the control
        /// returns an int for the new entry.
        /// </summary>
        [DispId(108)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int AddTranslation([In()] [MarshalAs(UnmanagedType.BStr)] string OriginalString, [In()] [MarshalAs(UnmanagedType.BStr)] string ReplacementString);
        
        /// <summary>
        /// TranslationCount returns a plain int from the control, which the caller can compare with
        /// the Index values given to the two getters below.
        /// </summary>
        [DispId(109)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int TranslationCount();
        
        /// <summary>
        /// The BSTR returned by the control is copied into a managed string, and the marshaller
        /// frees the native BSTR afterwards.
        /// </summary>
        [DispId(110)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetTranslationOriginalString([In()] int Index);
        
        [DispId(111)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetTranslationReplacementString([In()] int Index);
        
        [DispId(114)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int AddLabel();
        
        [DispId(115)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void DeleteLabel([In()] int Index);
        
        [DispId(116)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void RemoveAllLabels();
        
        /// <summary>
        /// The result comes back as a VARIANT converted to object, so callers must cast it to
        /// whatever type the control actually places in it. DispId 4201 is far from its neighbours,
        /// but declaration order still sets the slot.
        /// </summary>
        [DispId(4201)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object GetBytesJPEG([In()] int Compression, [In()] bool Progressive);
        
        [DispId(4200)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int GetObjectPointer();
        
        /// <summary>
        /// SaveAnnotationsToFile and LoadAnnotationsFromFile take only a BSTR file name, like the
        /// other file methods in this interface.
        /// </summary>
        [DispId(129)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SaveAnnotationsToFile([In()] [MarshalAs(UnmanagedType.BStr)] string FileName);
        
        [DispId(130)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void LoadAnnotationsFromFile([In()] [MarshalAs(UnmanagedType.BStr)] string FileName);
        
        /// <summary>
        /// X, Y and DC are passed as plain ints and Transparent as a VARIANT_BOOL; nothing is
        /// converted beyond that.
        /// </summary>
        [DispId(4300)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void iPaintToDC([In()] int X, [In()] int Y, [In()] bool Transparent, [In()] int DC);
        
        [DispId(136)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ImageListClear([In()] int ImageListIndex);
        
        /// <summary>
        /// Instance is declared as uint and ResID as int, and both reach the control with their
        /// bits unchanged; ImageListIndex chooses the list in the same way as in ImageListClear.
        /// </summary>
        [DispId(138)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ImageListLoadFromResourceID([In()] int ImageListIndex, [In()] uint Instance, [In()] int ResID);
        
        /// <summary>
        /// Differs from the resource-ID overload only in taking the resource as a BSTR name, so it
        /// has its own DispId and slot.
        /// </summary>
        [DispId(139)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ImageListLoadFromResourceName([In()] int ImageListIndex, [In()] uint Instance, [In()] [MarshalAs(UnmanagedType.BStr)] string ResName);
        
        [DispId(148)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int AddTable();
        
        [DispId(149)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void DeleteTable([In()] int Index);
        
        [DispId(150)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void RemoveAllTables();
        
        /// <summary>
        /// ReCalcLayout takes no arguments and returns nothing, so the caller cannot tell from the
        /// call whether anything changed.
        /// </summary>
        [DispId(147)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ReCalcLayout();
        
        /// <summary>
        /// The four ints pass through unchanged; whether StartIndex and StopIndex form a valid
        /// range for the source channel is checked only by the control.
        /// </summary>
        [DispId(151)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void TransferChannelData([In()] int SourceChannelIndex, [In()] int DestinationChannelIndex, [In()] int StartIndex, [In()] int StopIndex);
        
        /// <summary>
        /// APicture is marshalled as a COM interface pointer to the IPictureDisp object, so an
        /// existing OLE picture object can be passed in directly.
        /// </summary>
        [DispId(152)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ImageListAdd([In()] int ImageListIndex, [In()] [MarshalAs(UnmanagedType.Interface)] [ComAliasName("stdole.IPictureDisp")] stdole.IPictureDisp APicture);
        
        /// <summary>
        /// Each GetXxxIndexByName method sends one BSTR and receives one int, in the same way as
        /// GetChannelIndexByName.
        /// </summary>
        [DispId(157)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int GetDataViewIndexByName([In()] [MarshalAs(UnmanagedType.BStr)] string Value);
        
        [DispId(158)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int GetToolBarIndexByName([In()] [MarshalAs(UnmanagedType.BStr)] string Value);
        
        [DispId(159)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int GetLegendIndexByName([In()] [MarshalAs(UnmanagedType.BStr)] string Value);
        
        [DispId(160)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int GetAnnotationIndexByName([In()] [MarshalAs(UnmanagedType.BStr)] string Value);
        
        [DispId(161)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int GetDataCursorIndexByName([In()] [MarshalAs(UnmanagedType.BStr)] string Value);
        
        [DispId(162)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int GetLabelIndexByName([In()] [MarshalAs(UnmanagedType.BStr)] string Value);
        
        [DispId(163)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int GetLimitIndexByName([In()] [MarshalAs(UnmanagedType.BStr)] string Value);
        
        [DispId(164)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int GetTableIndexByName([In()] [MarshalAs(UnmanagedType.BStr)] string Value);
        
        /// <summary>
        /// The lookup by name is done by the control, and the interface it returns is wrapped as
        /// iPlotToolBarX, the same type that get_ToolBar returns.
        /// </summary>
        [DispId(165)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        iPlotToolBarX GetToolBarByName([In()] [MarshalAs(UnmanagedType.BStr)] string Value);
        
        [DispId(166)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        iPlotLegendX GetLegendByName([In()] [MarshalAs(UnmanagedType.BStr)] string Value);
        
        [DispId(170)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        iPlotDataViewX GetDataViewByName([In()] [MarshalAs(UnmanagedType.BStr)] string Value);
        
        /// <summary>
        /// Unlike GetBytesJPEG, this takes only Compression; the result is again a VARIANT
        /// converted to object, which the caller must cast.
        /// </summary>
        [DispId(172)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object GetBytesPNG([In()] int Compression);
        
        /// <summary>
        /// SaveImageToPNG is the last member declared, so its vtable slot comes after all the
        /// others; new members added after it do not move any existing slot.
        /// </summary>
        [DispId(176)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SaveImageToPNG([In()] [MarshalAs(UnmanagedType.BStr)] string FileName, [In()] int Compression);
    }
}
