/*
 * Declares the managed view of a plotting component's COM dual interface, so .NET code can drive
 * the component either through its vtable or by DispId through IDispatch. The members have no
 * managed body: each call is marshalled to the COM object, with strings as BSTRs, colors as
 * OLE_COLOR values held in uint, fonts and pictures as stdole dispatch interfaces, and untyped
 * data as VARIANTs. Axes, channels, legends, toolbars, data views, annotations, data cursors,
 * limits, labels and tables each get add, delete, remove-all, count and index-by-name calls, and
 * translations get a similar set without a name lookup. Layout, printing, image export, file
 * persistence and logging controls sit alongside these families. Because the type is ComImport,
 * its declaration order, Guid and DispIds form the binary contract with the server and must match
 * its type library.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using stdole;

namespace iPlotLibrary
{
    /// <summary>
    /// FDual means the interface is reachable both through its vtable and through IDispatch by
    /// DispId. ComImport means the runtime does not implement it and instead asks the COM object
    /// for it. Casting the component's runtime-callable wrapper to this type triggers a
    /// QueryInterface with the Guid below, which must equal the IID the server registers. A call
    /// through the interface binds by vtable slot, so members must stay in their current order even
    /// where the DispIds run out of numeric sequence.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    [Guid("DA8B2219-9220-439C-B93F-D04F485405C4")]
    [ComImport]
    public interface IiPlotCustomX
    {
        /// <summary>
        /// The TypeLibFunc value 1024 is the TypeLibFuncFlags.FNonBrowsable flag, on this property
        /// and the next. It hides the accessors from property browsers, but code can still read and
        /// write them. The getter and setter share DispId 28, as every property pair here shares
        /// one id, and IDispatch tells get from set by the invoke kind.
        /// </summary>
        [DispId(28)]
        int DataViewZHorz { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc((short) 1024), DispId(28)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(28), TypeLibFunc((short) 1024)] [param: In] set; }

        /// <summary>
        /// DispId 0x1d is 29, so this property sits numerically between DataViewZHorz at 28 and
        /// XYAxesReverse at 30. The hex and decimal notations throughout the file are
        /// interchangeable.
        /// </summary>
        [DispId(0x1d)]
        int DataViewZVert { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc((short) 1024), DispId(0x1d)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1d), TypeLibFunc((short) 1024)] [param: In] set; }

        /// <summary>
        /// For COM interfaces a C# bool is marshalled as VARIANT_BOOL by default, so true reaches
        /// the server as -1 and false as 0, not as 1 and 0. The same applies to every bool property
        /// and parameter in this interface.
        /// </summary>
        [DispId(30)]
        bool XYAxesReverse { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(30)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(30)] [param: In] set; }

        /// <summary>
        /// The four outer margins are plain ints, and the interface applies no range check. Any
        /// negative or oversized value goes straight to the server, which decides whether to accept
        /// it.
        /// </summary>
        [DispId(0x20)]
        int OuterMarginLeft { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x20)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x20)] [param: In] set; }

        [DispId(0x21)]
        int OuterMarginTop { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x21)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x21)] [param: In] set; }

        [DispId(0x22)]
        int OuterMarginRight { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x22)] get; [DispId(0x22), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [param: In] set; }

        [DispId(0x23)]
        int OuterMarginBottom { [DispId(0x23), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [DispId(0x23), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [param: In] set; }

        /// <summary>
        /// TxPrinterOrientation is an enum declared elsewhere in the library and marshalled by its
        /// underlying integer value. Its members must keep the same numbers the type library
        /// assigns, or the server will read a different orientation.
        /// </summary>
        [DispId(0x24)]
        TxPrinterOrientation PrintOrientation { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x24)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x24)] [param: In] set; }

        /// <summary>
        /// The print margins are doubles, unlike the int outer margins above. Their unit is
        /// whatever the server defines, so callers should not reuse the outer-margin values here
        /// without conversion.
        /// </summary>
        [DispId(0x25)]
        double PrintMarginLeft { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x25)] get; [DispId(0x25), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [param: In] set; }

        [DispId(0x26)]
        double PrintMarginTop { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x26)] get; [DispId(0x26), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [param: In] set; }

        [DispId(0x27)]
        double PrintMarginRight { [DispId(0x27), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [DispId(0x27), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [param: In] set; }

        [DispId(40)]
        double PrintMarginBottom { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(40)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(40)] [param: In] set; }

        /// <summary>
        /// This is only a stored flag. Nothing in the interface ties it to PrintChart, so any
        /// effect it has on printing happens inside the server.
        /// </summary>
        [DispId(0x29)]
        bool PrintShowDialog { [DispId(0x29), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x29)] [param: In] set; }

        /// <summary>
        /// UpdateFrameRate is an int and AutoFrameRate, further down, is a separate bool. Setting
        /// one does nothing to the other at this layer.
        /// </summary>
        [DispId(0x2a)]
        int UpdateFrameRate { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x2a)] get; [DispId(0x2a), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [param: In] set; }

        /// <summary>
        /// OLE_COLOR is declared as uint, while System.Drawing.ColorTranslator.ToOle returns an
        /// int, so callers need a cast. For example, ToOle(Color.Red) gives 0x000000FF, with red in
        /// the low byte because the layout is BGR, and that is passed here as 255u.
        /// ColorTranslator.FromOle reverses the conversion after an int cast.
        /// </summary>
        [ComAliasName("stdole.OLE_COLOR"), DispId(0x2b)]
        uint BackGroundColor { [return: ComAliasName("stdole.OLE_COLOR")] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x2b)] get; [param: ComAliasName("stdole.OLE_COLOR"), In] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x2b)] set; }

        /// <summary>
        /// TxiBevelStyle is marshalled by its integer value, like the other Tx enums in this
        /// interface.
        /// </summary>
        [DispId(0x2c)]
        TxiBevelStyle BorderStyle { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x2c)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x2c)] [param: In] set; }

        [DispId(0x2d)]
        bool AutoFrameRate { [DispId(0x2d), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [DispId(0x2d), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [param: In] set; }

        /// <summary>
        /// DispId -552 is the standard DISPID_ABOUTBOX. Containers and property browsers call the
        /// component's about dialog by that id regardless of the method's name.
        /// </summary>
        [DispId(-552), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void AboutBox();
        /// <summary>
        /// SpecialName and the get_ prefix expose an indexed property from the type library. C#
        /// cannot declare named indexed properties, so callers call this as a method with the
        /// index. The result is marshalled as a COM interface pointer wrapped in a runtime-callable
        /// wrapper.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName, DispId(8)]
        [return: MarshalAs(UnmanagedType.Interface)]
        iPlotLegendX get_Legend([In] int Index);
        /// <summary>
        /// Same indexed-property pattern as get_Legend, returning the toolbar wrapper for the given
        /// index. What happens for an index outside the range given by ToolBarCount is decided by
        /// the server; as with every call here that has no PreserveSig, a failing HRESULT is thrown
        /// as a COMException.
        /// </summary>
        [DispId(5), SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        iPlotToolBarX get_ToolBar([In] int Index);
        /// <summary>
        /// Same indexed-property pattern, returning the data-view wrapper. DispId 0x5f is 95, far
        /// from its neighbours' ids, but its vtable slot follows from its position in this list,
        /// not from the id.
        /// </summary>
        [DispId(0x5f), SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        iPlotDataViewX get_DataView([In] int Index);
        /// <summary>
        /// DisableLayoutManager and EnableLayoutManager are separate calls, and the interface keeps
        /// no state between them. Any pairing or counting of these calls happens inside the server.
        /// </summary>
        [DispId(0x1a), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void DisableLayoutManager();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1b)]
        void EnableLayoutManager();
        /// <summary>
        /// DisableAllTracking and EnableAllTracking form a second stateless pair, in the same way
        /// as the layout-manager calls.
        /// </summary>
        [DispId(0x2e), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void DisableAllTracking();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x2f)]
        void EnableAllTracking();
        /// <summary>
        /// The Add methods each return an int produced by the server, while the Delete methods and
        /// indexed getters take an int Index. Nothing in this interface checks that the two refer
        /// to the same numbering.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(6)]
        int AddXAxis();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(7)]
        int AddYAxis();
        [DispId(10), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int AddLegend();
        [DispId(11), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int AddToolBar();
        [DispId(12), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int AddDataView();
        [DispId(4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int AddChannel();
        /// <summary>
        /// The RemoveAll methods take no arguments and report nothing back. To confirm the result,
        /// read the matching Count property afterwards.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(13)]
        void RemoveAllXAxes();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(14)]
        void RemoveAllYAxes();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(15)]
        void RemoveAllLegends();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x10)]
        void RemoveAllToolBars();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x11)]
        void RemoveAllDataViews();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x12)]
        void RemoveAllChannels();
        /// <summary>
        /// The count properties are get-only, so the compiler rejects any assignment. They change
        /// only through the Add, Delete and RemoveAll calls or through the server itself.
        /// </summary>
        [DispId(0x16)]
        int XAxisCount { [DispId(0x16), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }

        [DispId(0x17)]
        int YAxisCount { [DispId(0x17), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }

        [DispId(0x18)]
        int LegendCount { [DispId(0x18), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }

        [DispId(0x19)]
        int ToolBarCount { [DispId(0x19), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }

        [DispId(0x15)]
        int DataViewCount { [DispId(0x15), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }

        [DispId(0x13)]
        int ChannelCount { [DispId(0x13), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }

        /// <summary>
        /// These three hint settings are independent properties. HintsPause and HintsHidePause are
        /// ints, and their unit is defined by the server.
        /// </summary>
        [DispId(3)]
        bool HintsShow { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(3)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(3)] [param: In] set; }

        [DispId(20)]
        int HintsPause { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(20)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(20)] [param: In] set; }

        [DispId(0x1f)]
        int HintsHidePause { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1f)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1f)] [param: In] set; }

        /// <summary>
        /// Each Delete call takes one int Index for its family. An invalid index produces whatever
        /// HRESULT the server returns, which surfaces in .NET as a COMException.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x30)]
        void DeleteToolBar([In] int Index);
        [DispId(0x31), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void DeleteLegend([In] int Index);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(50)]
        void DeleteXAxis([In] int Index);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x33)]
        void DeleteYAxis([In] int Index);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x34)]
        void DeleteChannel([In] int Index);
        [DispId(0x35), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void DeleteDataView([In] int Index);
        /// <summary>
        /// The property editor is shown by the server. The call blocks the caller until the
        /// server's implementation returns.
        /// </summary>
        [DispId(0x36), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ShowPropertyEditor();
        [DispId(0x37)]
        bool TitleVisible { [DispId(0x37), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x37)] [param: In] set; }

        /// <summary>
        /// TitleText is marshalled as a BSTR in both directions. A null string is passed as a null
        /// BSTR, and the getter returns a newly allocated managed string.
        /// </summary>
        [DispId(0x38)]
        string TitleText { [return: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x38)] get; [param: MarshalAs(UnmanagedType.BStr), In] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x38)] set; }

        [DispId(0x39)]
        double TitleMargin { [DispId(0x39), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [DispId(0x39), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [param: In] set; }

        /// <summary>
        /// IFontDisp is the stdole font dispatch interface. A font object assigned here is passed
        /// as a COM interface pointer, and the getter returns a wrapper around the server's font.
        /// </summary>
        [ComAliasName("stdole.IFontDisp"), DispId(0x3a)]
        IFontDisp TitleFont { [return: MarshalAs(UnmanagedType.Interface), ComAliasName("stdole.IFontDisp")] [DispId(0x3a), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [param: MarshalAs(UnmanagedType.Interface), ComAliasName("stdole.IFontDisp"), In] [DispId(0x3a), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }

        /// <summary>
        /// This property declares its setter before its getter. The order in which accessors are
        /// declared determines their vtable slots, so swapping them would send each call to the
        /// wrong server method; the same applies to BackGroundGradientStopColor.
        /// </summary>
        [DispId(0x3b), ComAliasName("stdole.OLE_COLOR")]
        uint TitleFontColor { [param: In, ComAliasName("stdole.OLE_COLOR")] [DispId(0x3b), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; [DispId(0x3b), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: ComAliasName("stdole.OLE_COLOR")] get; }

        /// <summary>
        /// This is the annotation family's RemoveAll, Delete, Add and Count group. It is declared
        /// in that order, and the order must be kept for the vtable layout.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(60)]
        void RemoveAllAnnotations();
        [DispId(0x3d), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void DeleteAnnotation([In] int Index);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x3e)]
        int AddAnnotation();
        [DispId(0x3f)]
        int AnnotationCount { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x3f)] get; }

        /// <summary>
        /// The name lookups take a BSTR and return an int. The value returned for a name that
        /// matches nothing is decided by the server, so callers should check it before passing it
        /// to a Delete call or an indexed getter.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x41)]
        int GetChannelIndexByName([MarshalAs(UnmanagedType.BStr), In] string Value);
        [DispId(0x42), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int GetXAxisIndexByName([MarshalAs(UnmanagedType.BStr), In] string Value);
        [DispId(0x43), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int GetYAxisIndexByName([MarshalAs(UnmanagedType.BStr), In] string Value);
        /// <summary>
        /// This flag controls whether users may edit objects. UserCanAddRemoveChannels further down
        /// is a separate flag with its own DispId.
        /// </summary>
        [DispId(0x44)]
        bool UserCanEditObjects { [DispId(0x44), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [DispId(0x44), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [param: In] set; }

        /// <summary>
        /// PrintChart takes no parameters. The orientation, margins, dialog flag, printer name and
        /// document name are all separate properties, so any of them must be set before this call
        /// to reach the print job.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x45)]
        void PrintChart();
        /// <summary>
        /// DispId 70 is 0x46, which sits between PrintChart at 0x45 and GetSnapShotPicture at 0x48.
        /// </summary>
        [DispId(70), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void CopyToClipBoard();
        /// <summary>
        /// Save has DispId 0x4e, which is 78, yet it is declared here after CopyToClipBoard at 70.
        /// Its vtable slot comes from this position, so it must not be moved next to its numeric
        /// neighbours.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x4e)]
        void Save();
        /// <summary>
        /// The picture is returned as stdole IPictureDisp, a COM picture object, rather than a
        /// System.Drawing image. Callers convert it themselves if they need a managed bitmap.
        /// </summary>
        [DispId(0x48), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface), ComAliasName("stdole.IPictureDisp")]
        IPictureDisp GetSnapShotPicture();
        [DispId(0x49), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void RepaintAll();
        /// <summary>
        /// BeginUpdate, EndUpdate, Lock and Unlock are four parameterless calls. The interface
        /// tracks no nesting depth, so the caller and the server own any balancing between them.
        /// </summary>
        [DispId(0x4a), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void BeginUpdate();
        [DispId(0x4b), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void EndUpdate();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x4c)]
        void Lock();
        [DispId(0x4d), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Unlock();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x4f)]
        void ClearAllData();
        /// <summary>
        /// UnmanagedType.Struct on an object parameter marshals it as a VARIANT. A managed double[]
        /// therefore arrives as a VARIANT holding a SAFEARRAY of doubles, alongside the separate
        /// XValue. Which element types and shapes the server accepts is decided on its side.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(80)]
        void AddDataArray([In] double XValue, [MarshalAs(UnmanagedType.Struct), In] object Data);
        /// <summary>
        /// GetNow returns a double computed by the server. No time base or unit is fixed by this
        /// declaration.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x51)]
        double GetNow();
        /// <summary>
        /// The file methods pass FileName as a BSTR without touching the path in managed code.
        /// Relative paths resolve on the server's side, and I/O failures come back as COMException.
        /// </summary>
        [DispId(0x52), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SavePropertiesToFile([MarshalAs(UnmanagedType.BStr), In] string FileName);
        [DispId(0x53), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void LoadPropertiesFromFile([MarshalAs(UnmanagedType.BStr), In] string FileName);
        [DispId(0x54), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SaveDataToFile([MarshalAs(UnmanagedType.BStr), In] string FileName);
        [DispId(0x55), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void LoadDataFromFile([MarshalAs(UnmanagedType.BStr), In] string FileName);
        /// <summary>
        /// LogFileName and LogBufferSize are plain stored settings. LogActivate, LogDeactivate and
        /// the read-only LoggingActive below are the calls that start, stop and report logging.
        /// </summary>
        [DispId(0x56)]
        string LogFileName { [return: MarshalAs(UnmanagedType.BStr)] [DispId(0x56), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [param: MarshalAs(UnmanagedType.BStr), In] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x56)] set; }

        [DispId(0x57)]
        int LogBufferSize { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x57)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x57)] [param: In] set; }

        /// <summary>
        /// The single bool parameter Append is marshalled as VARIANT_BOOL.
        /// </summary>
        [DispId(0x58), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void LogActivate([In] bool Append);
        [DispId(0x59), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void LogDeactivate();
        [DispId(90)]
        bool LoggingActive { [DispId(90), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }

        /// <summary>
        /// ComponentHandle is read-only and marshalled as a 32-bit int.
        /// </summary>
        [DispId(0x5b)]
        int ComponentHandle { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x5b)] get; }

        /// <summary>
        /// The data-cursor family is declared with its count first, then Add, then Delete at 0x60.
        /// Its RemoveAll sits at 0x67, after the image-save methods' ids, but in this list
        /// position.
        /// </summary>
        [DispId(0x5d)]
        int DataCursorCount { [DispId(0x5d), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x5e)]
        int AddDataCursor();
        [DispId(0x60), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void DeleteDataCursor([In] int Index);
        [DispId(0x67), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void RemoveAllDataCursors();
        /// <summary>
        /// The limit family uses ids 0x47 and 0x61 to 0x63. Like the other families, its count is
        /// read-only.
        /// </summary>
        [DispId(0x47)]
        int LimitCount { [DispId(0x47), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x61)]
        int AddLimit();
        [DispId(0x62), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void DeleteLimit([In] int Index);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x63)]
        void RemoveAllLimits();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(100)]
        void SaveImageToBitmap([MarshalAs(UnmanagedType.BStr), In] string FileName);
        [DispId(0x65), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SaveImageToMetaFile([MarshalAs(UnmanagedType.BStr), In] string FileName);
        /// <summary>
        /// SaveImageToJPEG takes Compression as an int and Progressive as a VARIANT_BOOL. The
        /// interface does not limit the range of Compression.
        /// </summary>
        [DispId(0x66), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SaveImageToJPEG([MarshalAs(UnmanagedType.BStr), In] string FileName, [In] int Compression, [In] bool Progressive);
        [DispId(0x68), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SaveTranslationsToFile([MarshalAs(UnmanagedType.BStr), In] string FileName);
        [DispId(0x69), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void LoadTranslationsFromFile([MarshalAs(UnmanagedType.BStr), In] string FileName);
        [DispId(0x6a), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void RemoveAllTranslations();
        [DispId(0x6b), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void DeleteTranslation([In] int Index);
        /// <summary>
        /// AddTranslation takes two BSTRs, OriginalString and ReplacementString, and returns an
        /// int. GetTranslationOriginalString and GetTranslationReplacementString read them back by
        /// index.
        /// </summary>
        [DispId(0x6c), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int AddTranslation([MarshalAs(UnmanagedType.BStr), In] string OriginalString, [MarshalAs(UnmanagedType.BStr), In] string ReplacementString);
        /// <summary>
        /// Unlike the other families' counts, TranslationCount is a method and not a property, so
        /// callers must invoke it with parentheses.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6d)]
        int TranslationCount();
        /// <summary>
        /// The string is returned as a BSTR and converted to a managed string. An out-of-range
        /// Index results in the server's HRESULT, which surfaces as a COMException.
        /// </summary>
        [DispId(110), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetTranslationOriginalString([In] int Index);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6f)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetTranslationReplacementString([In] int Index);
        /// <summary>
        /// The label family is LabelCount, AddLabel, DeleteLabel and RemoveAllLabels, with
        /// consecutive DispIds from 0x71 to 0x74.
        /// </summary>
        [DispId(0x71)]
        int LabelCount { [DispId(0x71), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x72)]
        int AddLabel();
        [DispId(0x73), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void DeleteLabel([In] int Index);
        [DispId(0x74), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void RemoveAllLabels();
        /// <summary>
        /// The return is marshalled from a VARIANT into an object. Its runtime type depends on what
        /// the server puts in the VARIANT, so callers should test the type before casting;
        /// GetBytesPNG works the same way.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1069)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object GetBytesJPEG([In] int Compression, [In] bool Progressive);
        /// <summary>
        /// The result is marshalled as a 32-bit int. This DispId and its neighbours at 0x1068,
        /// 0x1069, 0x106d and 0x10cc lie far outside the main numbering, and late-bound callers
        /// must use them exactly.
        /// </summary>
        [DispId(0x1068), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int GetObjectPointer();
        /// <summary>
        /// OptionSaveAllProperties is a bool setting stored by the server. Nothing in this
        /// interface links it to SavePropertiesToFile.
        /// </summary>
        [DispId(0x106d)]
        bool OptionSaveAllProperties { [DispId(0x106d), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x106d)] [param: In] set; }

        /// <summary>
        /// These are the hint font and color, set in the same way as the title font and color: the
        /// font as IFontDisp and the color as a uint OLE_COLOR.
        /// </summary>
        [DispId(0x75), ComAliasName("stdole.IFontDisp")]
        IFontDisp HintsFont { [return: ComAliasName("stdole.IFontDisp"), MarshalAs(UnmanagedType.Interface)] [DispId(0x75), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [param: MarshalAs(UnmanagedType.Interface), ComAliasName("stdole.IFontDisp"), In] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x75)] set; }

        [DispId(0x76), ComAliasName("stdole.OLE_COLOR")]
        uint HintsFontColor { [return: ComAliasName("stdole.OLE_COLOR")] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x76)] get; [param: In, ComAliasName("stdole.OLE_COLOR")] [DispId(0x76), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }

        /// <summary>
        /// The annotation default properties cover a font, a font color, a brush style and color,
        /// and a pen style, color and width. The brush and pen styles use the TxBrushStyle and
        /// TxPenStyle enums, marshalled by integer value.
        /// </summary>
        [DispId(0x77), ComAliasName("stdole.IFontDisp")]
        IFontDisp AnnotationDefaultFont { [return: ComAliasName("stdole.IFontDisp"), MarshalAs(UnmanagedType.Interface)] [DispId(0x77), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [param: MarshalAs(UnmanagedType.Interface), ComAliasName("stdole.IFontDisp"), In] [DispId(0x77), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }

        [ComAliasName("stdole.OLE_COLOR"), DispId(120)]
        uint AnnotationDefaultFontColor { [return: ComAliasName("stdole.OLE_COLOR")] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(120)] get; [param: In, ComAliasName("stdole.OLE_COLOR")] [DispId(120), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }

        [DispId(0x79)]
        TxBrushStyle AnnotationDefaultBrushStlye { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x79)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x79)] [param: In] set; }

        [ComAliasName("stdole.OLE_COLOR"), DispId(0x7a)]
        uint AnnotationDefaultBrushColor { [return: ComAliasName("stdole.OLE_COLOR")] [DispId(0x7a), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [param: ComAliasName("stdole.OLE_COLOR"), In] [DispId(0x7a), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }

        [DispId(0x7b)]
        TxPenStyle AnnotationDefaultPenStlye { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x7b)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x7b)] [param: In] set; }

        [DispId(0x7c), ComAliasName("stdole.OLE_COLOR")]
        uint AnnotationDefaultPenColor { [DispId(0x7c), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: ComAliasName("stdole.OLE_COLOR")] get; [DispId(0x7c), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [param: In, ComAliasName("stdole.OLE_COLOR")] set; }

        [DispId(0x7d)]
        int AnnotationDefaultPenWidth { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x7d)] get; [DispId(0x7d), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [param: In] set; }

        /// <summary>
        /// Width and Height are ints read and written through the COM object, not through any
        /// managed control wrapper.
        /// </summary>
        [DispId(0x7e)]
        int Width { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x7e)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x7e)] [param: In] set; }

        [DispId(0x7f)]
        int Height { [DispId(0x7f), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [DispId(0x7f), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [param: In] set; }

        [DispId(0x80)]
        bool UserCanAddRemoveChannels { [DispId(0x80), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [DispId(0x80), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [param: In] set; }

        /// <summary>
        /// These save and load annotations by file name, passing a BSTR path in the same way as the
        /// other file methods.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x81)]
        void SaveAnnotationsToFile([MarshalAs(UnmanagedType.BStr), In] string FileName);
        [DispId(130), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void LoadAnnotationsFromFile([MarshalAs(UnmanagedType.BStr), In] string FileName);
        /// <summary>
        /// iPaintToDC passes the device context as a 32-bit int, together with X, Y and a
        /// Transparent flag marshalled as VARIANT_BOOL. The caller must keep the DC valid until the
        /// call returns.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x10cc)]
        void iPaintToDC([In] int X, [In] int Y, [In] bool Transparent, [In] int DC);
        /// <summary>
        /// Visible and Enabled are properties of the COM object itself, read and written through
        /// this interface.
        /// </summary>
        [DispId(0x84)]
        bool Visible { [DispId(0x84), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x84)] [param: In] set; }

        [DispId(0x85)]
        bool Enabled { [DispId(0x85), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [DispId(0x85), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [param: In] set; }

        [DispId(0x87)]
        string PrintDocumentName { [DispId(0x87), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x87)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }

        /// <summary>
        /// The image-list calls take an int ImageListIndex that selects the list. The two resource
        /// loaders also take Instance as a uint and either a resource id or a BSTR resource name.
        /// </summary>
        [DispId(0x88), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ImageListClear([In] int ImageListIndex);
        [DispId(0x8a), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ImageListLoadFromResourceID([In] int ImageListIndex, [In] uint Instance, [In] int ResID);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x8b)]
        void ImageListLoadFromResourceName([In] int ImageListIndex, [In] uint Instance, [MarshalAs(UnmanagedType.BStr), In] string ResName);
        [DispId(0x89)]
        string PrinterName { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x89)] [return: MarshalAs(UnmanagedType.BStr)] get; [DispId(0x89), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }

        /// <summary>
        /// ClipAnnotationsToAxes is a bool flag stored by the server.
        /// </summary>
        [DispId(140)]
        bool ClipAnnotationsToAxes { [DispId(140), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [DispId(140), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [param: In] set; }

        /// <summary>
        /// BackGroundGradientEnabled is a separate flag. The start and stop colors below are uint
        /// OLE_COLOR values, converted in the same way as BackGroundColor.
        /// </summary>
        [DispId(0x8d)]
        bool BackGroundGradientEnabled { [DispId(0x8d), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x8d)] [param: In] set; }

        [DispId(0x8f), ComAliasName("stdole.OLE_COLOR")]
        uint BackGroundGradientStartColor { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x8f)] [return: ComAliasName("stdole.OLE_COLOR")] get; [DispId(0x8f), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [param: In, ComAliasName("stdole.OLE_COLOR")] set; }

        [ComAliasName("stdole.OLE_COLOR"), DispId(0x90)]
        uint BackGroundGradientStopColor { [param: In, ComAliasName("stdole.OLE_COLOR")] [DispId(0x90), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; [DispId(0x90), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: ComAliasName("stdole.OLE_COLOR")] get; }

        /// <summary>
        /// The table family uses DispIds 0x92 and 0x94 to 0x96. ReCalcLayout, declared after the
        /// family, takes 0x93.
        /// </summary>
        [DispId(0x92)]
        int TableCount { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x92)] get; }

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x94)]
        int AddTable();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x95)]
        void DeleteTable([In] int Index);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(150)]
        void RemoveAllTables();
        [DispId(0x93), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ReCalcLayout();
        /// <summary>
        /// TransferChannelData takes the source and destination channel indexes and the StartIndex
        /// and StopIndex bounds as ints. This declaration does not define whether StopIndex is
        /// included or what happens when the bounds are reversed.
        /// </summary>
        [DispId(0x97), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void TransferChannelData([In] int SourceChannelIndex, [In] int DestinationChannelIndex, [In] int StartIndex, [In] int StopIndex);
        /// <summary>
        /// The picture is passed as an IPictureDisp interface pointer and added to the image list
        /// chosen by ImageListIndex.
        /// </summary>
        [DispId(0x98), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ImageListAdd([In] int ImageListIndex, [ComAliasName("stdole.IPictureDisp"), In, MarshalAs(UnmanagedType.Interface)] IPictureDisp APicture);
        /// <summary>
        /// LastPropertiesFileName and LastDataFileName are read-only BSTR properties with no
        /// setter.
        /// </summary>
        [DispId(0x9b)]
        string LastPropertiesFileName { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x9b)] [return: MarshalAs(UnmanagedType.BStr)] get; }

        [DispId(0x9c)]
        string LastDataFileName { [return: MarshalAs(UnmanagedType.BStr)] [DispId(0x9c), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }

        /// <summary>
        /// These are the name lookups for the remaining families, with DispIds 0x9d to 0xa4, each
        /// taking a BSTR and returning an int.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x9d)]
        int GetDataViewIndexByName([MarshalAs(UnmanagedType.BStr), In] string Value);
        [DispId(0x9e), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int GetToolBarIndexByName([MarshalAs(UnmanagedType.BStr), In] string Value);
        [DispId(0x9f), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int GetLegendIndexByName([MarshalAs(UnmanagedType.BStr), In] string Value);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(160)]
        int GetAnnotationIndexByName([MarshalAs(UnmanagedType.BStr), In] string Value);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xa1)]
        int GetDataCursorIndexByName([MarshalAs(UnmanagedType.BStr), In] string Value);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xa2)]
        int GetLabelIndexByName([MarshalAs(UnmanagedType.BStr), In] string Value);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xa3)]
        int GetLimitIndexByName([MarshalAs(UnmanagedType.BStr), In] string Value);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xa4)]
        int GetTableIndexByName([MarshalAs(UnmanagedType.BStr), In] string Value);
        /// <summary>
        /// The get-by-name methods return the sub-object's interface directly instead of an index.
        /// What they return for a name that matches nothing is decided by the server.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xa5)]
        [return: MarshalAs(UnmanagedType.Interface)]
        iPlotToolBarX GetToolBarByName([MarshalAs(UnmanagedType.BStr), In] string Value);
        [DispId(0xa6), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        iPlotLegendX GetLegendByName([MarshalAs(UnmanagedType.BStr), In] string Value);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(170)]
        [return: MarshalAs(UnmanagedType.Interface)]
        iPlotDataViewX GetDataViewByName([MarshalAs(UnmanagedType.BStr), In] string Value);
        /// <summary>
        /// GetBytesPNG takes only a Compression int, where GetBytesJPEG also takes a Progressive
        /// flag. The result is a VARIANT marshalled to object.
        /// </summary>
        [DispId(0xac), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object GetBytesPNG([In] int Compression);
        /// <summary>
        /// SaveImageToPNG is the last member, so it occupies the final vtable slot of this
        /// interface. Any member added to the contract must go below it, in the same position it
        /// has in the type library.
        /// </summary>
        [DispId(0xb0), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SaveImageToPNG([MarshalAs(UnmanagedType.BStr), In] string FileName, [In] int Compression);
    }
}
