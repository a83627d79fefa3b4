/*
 * Declares the managed view of a COM charting control's main interface, so .NET code can drive the
 * native component through a runtime-callable wrapper. Each member is only a signature: the COM
 * object supplies the behaviour. The marshalling attributes decide how arguments cross the
 * boundary: strings go as BSTR, object parameters and results as VARIANT, and pictures as the
 * stdole IPictureDisp interface. The members fall into sets for chart parts (add, delete by index,
 * remove all, look up by name), plus file and image export, translations and image lists.
 */
namespace iPlotLibrary
{
    using System;
    using System.Runtime.InteropServices;
    using stdole;
    
    /// <summary>
    /// 4160 combines the FDual and FDispatchable type flags, so the object can be called both
    /// through its vtable and through IDispatch using the DispId values below. With ComImport, the
    /// order in which methods are declared fixes their vtable slots. Inserting, removing or
    /// reordering members therefore changes which native method an early-bound call reaches. The
    /// DispIds only govern late-bound calls, and they need not follow declaration order.
    /// </summary>
    [TypeLibType(4160)]
    [Guid("D017E3C4-9CA0-4D94-9AA9-CF421E1AF6DD")]
    [ComImport]
    public interface IiPlotX : IiPlotCustomX
    {
        /// <summary>
        /// -552 is the standard automation DispId reserved for an AboutBox method, so containers
        /// can find it by number rather than by name.
        /// </summary>
        [DispId(-552)] void AboutBox();
        /// <summary>
        /// The returned interface is wrapped in a runtime-callable wrapper around the component's
        /// object rather than being a managed copy.
        /// </summary>
        [DispId(8)]
        [return: MarshalAs(UnmanagedType.Interface)]
        iPlotLegendX get_Legend([In] int Index);
        [DispId(5)]
        [return: MarshalAs(UnmanagedType.Interface)]
        iPlotToolBarX get_ToolBar([In] int Index);
        [DispId(0x5f)]
        [return: MarshalAs(UnmanagedType.Interface)]
        iPlotDataViewX get_DataView([In] int Index);
        [DispId(0x1a)]
        void DisableLayoutManager();
        [DispId(0x1b)]
        void EnableLayoutManager();
        [DispId(0x2e)]
        void DisableAllTracking();
        [DispId(0x2f)]
        void EnableAllTracking();
        /// <summary>
        /// These Add methods take no arguments and return whatever int the component produces;
        /// nothing on the managed side records or validates that value.
        /// </summary>
        [DispId(6)]
        int AddXAxis();
        [DispId(7)]
        int AddYAxis();
        [DispId(10)]
        int AddLegend();
        [DispId(11)]
        int AddToolBar();
        [DispId(12)]
        int AddDataView();
        [DispId(4)]
        int AddChannel();
        [DispId(13)]
        void RemoveAllXAxes();
        [DispId(14)]
        void RemoveAllYAxes();
        [DispId(15)]
        void RemoveAllLegends();
        [DispId(0x10)]
        void RemoveAllToolBars();
        [DispId(0x11)]
        void RemoveAllDataViews();
        [DispId(0x12)]
        void RemoveAllChannels();
        /// <summary>
        /// No range check happens on the managed side. An Index is forwarded as is, and a failing
        /// HRESULT from the component surfaces as a .NET exception.
        /// </summary>
        [DispId(0x30)]
        void DeleteToolBar([In] int Index);
        [DispId(0x31)]
        void DeleteLegend([In] int Index);
        [DispId(50)]
        void DeleteXAxis([In] int Index);
        [DispId(0x33)]
        void DeleteYAxis([In] int Index);
        [DispId(0x34)]
        void DeleteChannel([In] int Index);
        [DispId(0x35)]
        void DeleteDataView([In] int Index);
        [DispId(0x36)]
        void ShowPropertyEditor();
        [DispId(60)]
        void RemoveAllAnnotations();
        [DispId(0x3d)]
        void DeleteAnnotation([In] int Index);
        [DispId(0x3e)]
        int AddAnnotation();
        [DispId(0x41)]
        int GetChannelIndexByName([In, MarshalAs(UnmanagedType.BStr)] string Value);
        [DispId(0x42)]
        int GetXAxisIndexByName([In, MarshalAs(UnmanagedType.BStr)] string Value);
        [DispId(0x43)]
        int GetYAxisIndexByName([In, MarshalAs(UnmanagedType.BStr)] string Value);
        [DispId(0x45)]
        void PrintChart();
        [DispId(70)]
        void CopyToClipBoard();
        [DispId(0x4e)]
        void Save();
        [DispId(0x48)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [return: ComAliasName("stdole.IPictureDisp")]
        IPictureDisp GetSnapShotPicture();
        [DispId(0x49)]
        void RepaintAll();
        [DispId(0x4a)]
        void BeginUpdate();
        [DispId(0x4b)]
        void EndUpdate();
        [DispId(0x4c)]
        void Lock();
        [DispId(0x4d)]
        void Unlock();
        [DispId(0x4f)]
        void ClearAllData();
        /// <summary>
        /// UnmanagedType.Struct marshals Data as a VARIANT, so a managed array travels as a
        /// SAFEARRAY inside it. Which element types the component accepts is not checked here.
        /// </summary>
        [DispId(80)]
        void AddDataArray([In] double XValue, [In, MarshalAs(UnmanagedType.Struct)] object Data);
        [DispId(0x51)]
        double GetNow();
        [DispId(0x52)]
        void SavePropertiesToFile([In, MarshalAs(UnmanagedType.BStr)] string FileName);
        [DispId(0x53)]
        void LoadPropertiesFromFile([In, MarshalAs(UnmanagedType.BStr)] string FileName);
        [DispId(0x54)]
        void SaveDataToFile([In, MarshalAs(UnmanagedType.BStr)] string FileName);
        [DispId(0x55)]
        void LoadDataFromFile([In, MarshalAs(UnmanagedType.BStr)] string FileName);
        /// <summary>
        /// bool parameters on COM interface methods marshal by default as VARIANT_BOOL, with true
        /// sent as -1 and false as 0.
        /// </summary>
        [DispId(0x58)]
        void LogActivate([In] bool Append);
        [DispId(0x59)]
        void LogDeactivate();
        [DispId(0x5e)]
        int AddDataCursor();
        [DispId(0x60)]
        void DeleteDataCursor([In] int Index);
        [DispId(0x67)]
        void RemoveAllDataCursors();
        [DispId(0x61)]
        int AddLimit();
        [DispId(0x62)]
        void DeleteLimit([In] int Index);
        [DispId(0x63)]
        void RemoveAllLimits();
        [DispId(100)]
        void SaveImageToBitmap([In, MarshalAs(UnmanagedType.BStr)] string FileName);
        [DispId(0x65)]
        void SaveImageToMetaFile([In, MarshalAs(UnmanagedType.BStr)] string FileName);
        [DispId(0x66)]
        void SaveImageToJPEG([In, MarshalAs(UnmanagedType.BStr)] string FileName, [In] int Compression, [In] bool Progressive);
        [DispId(0x68)]
        void SaveTranslationsToFile([In, MarshalAs(UnmanagedType.BStr)] string FileName);
        [DispId(0x69)]
        void LoadTranslationsFromFile([In, MarshalAs(UnmanagedType.BStr)] string FileName);
        [DispId(0x6a)]
        void RemoveAllTranslations();
        [DispId(0x6b)]
        void DeleteTranslation([In] int Index);
        [DispId(0x6c)]
        int AddTranslation([In, MarshalAs(UnmanagedType.BStr)] string OriginalString, [In, MarshalAs(UnmanagedType.BStr)] string ReplacementString);
        [DispId(0x6d)]
        int TranslationCount();
        [DispId(110)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetTranslationOriginalString([In] int Index);
        [DispId(0x6f)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetTranslationReplacementString([In] int Index);
        [DispId(0x72)]
        int AddLabel();
        [DispId(0x73)]
        void DeleteLabel([In] int Index);
        [DispId(0x74)]
        void RemoveAllLabels();
        /// <summary>
        /// The result arrives as a VARIANT unwrapped into object. This signature does not fix the
        /// runtime type, so callers must inspect or cast it before use.
        /// </summary>
        [DispId(0x1069)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object GetBytesJPEG([In] int Compression, [In] bool Progressive);
        /// <summary>
        /// The value comes back as a plain 32-bit int with no wrapper or ownership attached.
        /// </summary>
        [DispId(0x1068)]
        int GetObjectPointer();
        [DispId(0x81)]
        void SaveAnnotationsToFile([In, MarshalAs(UnmanagedType.BStr)] string FileName);
        [DispId(130)]
        void LoadAnnotationsFromFile([In, MarshalAs(UnmanagedType.BStr)] string FileName);
        /// <summary>
        /// DC is declared as a 32-bit int, so callers holding a device context handle must convert
        /// it to int before the call.
        /// </summary>
        [DispId(0x10cc)]
        void iPaintToDC([In] int X, [In] int Y, [In] bool Transparent, [In] int DC);
        [DispId(0x88)]
        void ImageListClear([In] int ImageListIndex);
        /// <summary>
        /// Instance is unsigned and ResID is signed. Both are passed straight through with no
        /// conversion on the managed side.
        /// </summary>
        [DispId(0x8a)]
        void ImageListLoadFromResourceID([In] int ImageListIndex, [In] uint Instance, [In] int ResID);
        [DispId(0x8b)]
        void ImageListLoadFromResourceName([In] int ImageListIndex, [In] uint Instance, [In, MarshalAs(UnmanagedType.BStr)] string ResName);
        [DispId(0x94)]
        int AddTable();
        [DispId(0x95)]
        void DeleteTable([In] int Index);
        [DispId(0x96)]
        void RemoveAllTables();
        [DispId(0x93)]
        void ReCalcLayout();
        [DispId(0x97)]
        void TransferChannelData([In] int SourceChannelIndex, [In] int DestinationChannelIndex, [In] int StartIndex, [In] int StopIndex);
        /// <summary>
        /// The picture goes as an interface pointer, so any object implementing IPictureDisp can be
        /// supplied, including one from the stdole helpers.
        /// </summary>
        [DispId(0x98)]
        void ImageListAdd([In] int ImageListIndex, [In, ComAliasName("stdole.IPictureDisp")] [MarshalAs(UnmanagedType.Interface)] IPictureDisp APicture);
        [DispId(0x9d)]
        int GetDataViewIndexByName([In, MarshalAs(UnmanagedType.BStr)] string Value);
        [DispId(0x9e)]
        int GetToolBarIndexByName([In, MarshalAs(UnmanagedType.BStr)] string Value);
        [DispId(0x9f)]
        int GetLegendIndexByName([In, MarshalAs(UnmanagedType.BStr)] string Value);
        [DispId(160)]
        int GetAnnotationIndexByName([In, MarshalAs(UnmanagedType.BStr)] string Value);
        [DispId(0xa1)]
        int GetDataCursorIndexByName([In, MarshalAs(UnmanagedType.BStr)] string Value);
        [DispId(0xa2)]
        int GetLabelIndexByName([In, MarshalAs(UnmanagedType.BStr)] string Value);
        [DispId(0xa3)]
        int GetLimitIndexByName([In, MarshalAs(UnmanagedType.BStr)] string Value);
        [DispId(0xa4)]
        int GetTableIndexByName([In, MarshalAs(UnmanagedType.BStr)] string Value);
        [DispId(0xa5)]
        [return: MarshalAs(UnmanagedType.Interface)]
        iPlotToolBarX GetToolBarByName([In, MarshalAs(UnmanagedType.BStr)] string Value);
        [DispId(0xa6)]
        [return: MarshalAs(UnmanagedType.Interface)]
        iPlotLegendX GetLegendByName([In, MarshalAs(UnmanagedType.BStr)] string Value);
        [DispId(170)]
        [return: MarshalAs(UnmanagedType.Interface)]
        iPlotDataViewX GetDataViewByName([In, MarshalAs(UnmanagedType.BStr)] string Value);
        /// <summary>
        /// As with GetBytesJPEG, the VARIANT result is returned as object and must be cast by the
        /// caller. Compression is forwarded unchanged.
        /// </summary>
        [DispId(0xac)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object GetBytesPNG([In] int Compression);
        /// <summary>
        /// FileName is marshalled as a BSTR. Any path handling or error reporting for the file is
        /// done by the component.
        /// </summary>
        [DispId(0xb0)]
        void SaveImageToPNG([In, MarshalAs(UnmanagedType.BStr)] string FileName, [In] int Compression);
    }
}
