#pragma warning disable 1591

namespace iPlotLibrary
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System;
    

    /// <summary>
    /// ComImport together with the Guid binds this declaration to an existing COM interface rather
    /// than defining a new one, so the Guid has to stay identical to the one the control uses.
    /// InterfaceIsIDispatch means calls arrive through IDispatch::Invoke keyed by the DispId of
    /// each member. FHidden marks the interface as hidden in type library browsers.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [Guid("D3CAB748-6A70-400A-B72B-5C939E92DB76")]
    [ComImport]
    public interface IiPlotXEvents
    {
        
        /// <summary>
        /// Dispatch ids, not declaration order, decide which method a call reaches, so reordering
        /// members is harmless but changing an id reroutes the event. The list already runs out of
        /// order, with 50 declared after 66 and 74 before 73. OnClick and the next four members are
        /// the only ones here marked PreserveSig, which keeps the signature exactly as written
        /// instead of the usual HRESULT-returning transformation.
        /// </summary>
        [DispId(1)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [PreserveSig]
        void OnClick();
        
        /// <summary>
        /// Carries no position or button, like OnClick; only the mouse down, move and up members
        /// pass coordinates.
        /// </summary>
        [DispId(2)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [PreserveSig]
        void OnDblClick();
        
        /// <summary>
        /// Button and Shift arrive as 16-bit shorts and X, Y as 32-bit ints; Shift is passed
        /// through as a raw value, so any decoding of it belongs to the handler.
        /// </summary>
        [DispId(3)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [PreserveSig]
        void OnMouseDown(
            [In] short Button, 
            [In] short Shift, 
            [In] int X, 
            [In] int Y);
        
        /// <summary>
        /// Unlike the down and up members, the move member has no Button parameter, only Shift and
        /// the X, Y pair.
        /// </summary>
        [DispId(4)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [PreserveSig]
        void OnMouseMove(
            [In] short Shift, 
            [In] int X, 
            [In] int Y);
        
        /// <summary>
        /// Same four parameters in the same order as OnMouseDown, so one handler body can serve
        /// both.
        /// </summary>
        [DispId(5)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [PreserveSig]
        void OnMouseUp(
            [In] short Button, 
            [In] short Shift, 
            [In] int X, 
            [In] int Y);
        
        /// <summary>
        /// From here on members lack PreserveSig and use the default signature handling; the single
        /// Index argument identifies the item by number.
        /// </summary>
        [DispId(6)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnDataCursorChange([In] int Index);
        
        /// <summary>
        /// Each range-change member passes the item's Index with the value before and after the
        /// change, so a handler can compute the delta directly. For example, OldValue 10 and
        /// NewValue 25 give a change of 15 without reading the axis again.
        /// </summary>
        [DispId(7)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnXAxisSpanChange(
            [In] int Index, 
            [In] double OldValue, 
            [In] double NewValue);
        
        /// <summary>
        /// Same Index, OldValue, NewValue layout as the span member above; min and span arrive here
        /// as separate calls, while ids 50 and 67 report both in one call.
        /// </summary>
        [DispId(8)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnXAxisMinChange(
            [In] int Index, 
            [In] double OldValue, 
            [In] double NewValue);
        
        /// <summary>
        /// Y axis counterpart of dispatch id 7, with identical parameter order.
        /// </summary>
        [DispId(9)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnYAxisSpanChange(
            [In] int Index, 
            [In] double OldValue, 
            [In] double NewValue);
        
        /// <summary>
        /// Y axis counterpart of dispatch id 8, again Index, OldValue, NewValue.
        /// </summary>
        [DispId(10)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnYAxisMinChange(
            [In] int Index, 
            [In] double OldValue, 
            [In] double NewValue);
        
        /// <summary>
        /// ALabel is a BSTR passed by reference in both directions. The handler sees the current
        /// text for Value, and whatever string it leaves in ALabel is marshaled back to the caller
        /// as a new BSTR on return.
        /// </summary>
        [DispId(11)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnXAxisCustomizeLabel(
            [In] int Index, 
            [In] double Value, 
            [In, MarshalAs(UnmanagedType.BStr), Out] ref string ALabel);
        
        /// <summary>
        /// Same in-out BSTR contract as OnXAxisCustomizeLabel, applied to the Y axis.
        /// </summary>
        [DispId(12)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnYAxisCustomizeLabel(
            [In] int Index, 
            [In] double Value, 
            [In, MarshalAs(UnmanagedType.BStr), Out] ref string ALabel);
        
        /// <summary>
        /// The print notifications are an argumentless before and after pair with no cancel flag,
        /// so a handler has no by-ref value to pass anything back through.
        /// </summary>
        [DispId(13)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnBeforePrint();
        
        /// <summary>
        /// Closes the pair opened by OnBeforePrint.
        /// </summary>
        [DispId(14)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnAfterPrint();
        
        /// <summary>
        /// Identifies a point by two indexes: ChannelIndex picks the channel and DataIndex the
        /// sample within it; id 65 uses the same pair for double clicks.
        /// </summary>
        [DispId(15)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnClickDataPoint(
            [In] int ChannelIndex, 
            [In] int DataIndex);
        
        /// <summary>
        /// Single-Index member, the same shape as the run of focus members that follows.
        /// </summary>
        [DispId(16)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnClickAnnotation([In] int Index);
        
        /// <summary>
        /// The GotFocus members, ids 17 to 22 and 39, each pass the Index of the item named in the
        /// method.
        /// </summary>
        [DispId(17)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnGotFocusChannel([In] int Index);
        
        [DispId(18)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnGotFocusXAxis([In] int Index);
        
        [DispId(19)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnGotFocusYAxis([In] int Index);
        
        [DispId(20)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnGotFocusDataCursor([In] int Index);
        
        /// <summary>
        /// Data view and legend focus members keep the same single Index shape as the axis ones.
        /// </summary>
        [DispId(21)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnGotFocusDataView([In] int Index);
        
        [DispId(22)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnGotFocusLegend([In] int Index);
        
        /// <summary>
        /// LostFocus members mirror GotFocus one for one, each six ids after its partner, except
        /// the annotation pair 39 and 40.
        /// </summary>
        [DispId(23)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnLostFocusChannel([In] int Index);
        
        [DispId(24)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnLostFocusXAxis([In] int Index);
        
        [DispId(25)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnLostFocusYAxis([In] int Index);
        
        /// <summary>
        /// Same single Index parameter as OnGotFocusDataCursor at id 20.
        /// </summary>
        [DispId(26)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnLostFocusDataCursor([In] int Index);
        
        [DispId(27)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnLostFocusDataView([In] int Index);
        
        [DispId(28)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnLostFocusLegend([In] int Index);
        
        /// <summary>
        /// Limit line moves use the same Index, OldValue, NewValue layout as the axis range
        /// members, with one member for each of the two lines.
        /// </summary>
        [DispId(29)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnLimitLine1PositionChange(
            [In] int Index, 
            [In] double OldValue, 
            [In] double NewValue);
        
        [DispId(30)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnLimitLine2PositionChange(
            [In] int Index, 
            [In] double OldValue, 
            [In] double NewValue);
        
        /// <summary>
        /// Load and save notifications carry no arguments. Loading properties has a before and
        /// after pair, while saving properties (68) and loading or saving data (69, 70) only have
        /// an after member.
        /// </summary>
        [DispId(31)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnBeforeLoadProperties();
        
        [DispId(32)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnAfterLoadProperties();
        
        /// <summary>
        /// Every argument here is by reference, so the values left in the four edges and Cancel on
        /// return are copied back to the caller. For example, a handler that assigns Left 0 and
        /// Right 60 to a box that arrived as Left 10, Right 50 returns the wider box.
        /// </summary>
        [DispId(33)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnBeforeZoomBox(
            [In, Out] ref int Left, 
            [In, Out] ref int Top, 
            [In, Out] ref int Right, 
            [In, Out] ref int Bottom, 
            [In, Out] ref bool Cancel);
        
        /// <summary>
        /// Only the annotation's Index is passed; the coordinates themselves are not arguments. Id
        /// 38 is the matching member for when the change is finished.
        /// </summary>
        [DispId(34)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnAnnotationCoordinatesChange([In] int Index);
        
        /// <summary>
        /// Key is a 16-bit in-out value, and whatever the handler stores in it is returned to the
        /// caller on completion.
        /// </summary>
        [DispId(35)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnKeyPress([In, Out] ref short Key);
        
        /// <summary>
        /// KeyDown and KeyUp add a Shift value that is passed in only, while Key stays in-out as in
        /// OnKeyPress.
        /// </summary>
        [DispId(36)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnKeyDown(
            [In, Out] ref short Key, 
            [In] short Shift);
        
        [DispId(37)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnKeyUp(
            [In, Out] ref short Key, 
            [In] short Shift);
        
        /// <summary>
        /// Same Index-only shape as id 34, so a handler can tell the two reports apart only by
        /// which member was called.
        /// </summary>
        [DispId(38)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnAnnotationCoordinatesChangeFinished([In] int Index);
        
        [DispId(39)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnGotFocusAnnotation([In] int Index);
        
        [DispId(40)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnLostFocusAnnotation([In] int Index);
        
        /// <summary>
        /// The popup menu members, ids 41 to 48, share one layout: the Index of the item, an in-out
        /// Cancel flag, then ScreenX and ScreenY. Cancel is the only value a handler can return,
        /// and it comes second, before the coordinates.
        /// </summary>
        [DispId(41)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnPopupMenuChannel(
            [In] int Index, 
            [In, Out] ref bool Cancel, 
            [In] int ScreenX, 
            [In] int ScreenY);
        
        [DispId(42)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnPopupMenuXAxis(
            [In] int Index, 
            [In, Out] ref bool Cancel, 
            [In] int ScreenX, 
            [In] int ScreenY);
        
        [DispId(43)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnPopupMenuYAxis(
            [In] int Index, 
            [In, Out] ref bool Cancel, 
            [In] int ScreenX, 
            [In] int ScreenY);
        
        [DispId(44)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnPopupMenuDataCursor(
            [In] int Index, 
            [In, Out] ref bool Cancel, 
            [In] int ScreenX, 
            [In] int ScreenY);
        
        [DispId(45)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnPopupMenuDataView(
            [In] int Index, 
            [In, Out] ref bool Cancel, 
            [In] int ScreenX, 
            [In] int ScreenY);
        
        [DispId(46)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnPopupMenuLegend(
            [In] int Index, 
            [In, Out] ref bool Cancel, 
            [In] int ScreenX, 
            [In] int ScreenY);
        
        [DispId(47)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnPopupMenuAnnotation(
            [In] int Index, 
            [In, Out] ref bool Cancel, 
            [In] int ScreenX, 
            [In] int ScreenY);
        
        [DispId(48)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnPopupMenuLimit(
            [In] int Index, 
            [In, Out] ref bool Cancel, 
            [In] int ScreenX, 
            [In] int ScreenY);
        
        /// <summary>
        /// AText follows the same in-out BSTR pattern as the label members: the handler receives
        /// the hint text, and the string left there is returned.
        /// </summary>
        [DispId(49)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnDataCursorCustomizeHint(
            [In] int Index, 
            [In, MarshalAs(UnmanagedType.BStr), Out] ref string AText);
        
        /// <summary>
        /// Click ids run 51 to 57 and double-click ids 58 to 66, each with a single Index except
        /// 65, which takes ChannelIndex and DataIndex like the click member at id 15.
        /// </summary>
        [DispId(51)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnClickXAxis([In] int Index);
        
        [DispId(52)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnClickYAxis([In] int Index);
        
        [DispId(53)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnClickDataView([In] int Index);
        
        [DispId(54)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnClickLegend([In] int Index);
        
        [DispId(55)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnClickChannel([In] int Index);
        
        [DispId(56)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnClickLimit([In] int Index);
        
        [DispId(57)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnClickDataCursor([In] int Index);
        
        [DispId(58)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnDblClickXAxis([In] int Index);
        
        [DispId(59)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnDblClickYAxis([In] int Index);
        
        [DispId(60)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnDblClickDataView([In] int Index);
        
        [DispId(61)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnDblClickLegend([In] int Index);
        
        [DispId(62)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnDblClickChannel([In] int Index);
        
        [DispId(63)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnDblClickLimit([In] int Index);
        
        [DispId(64)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnDblClickDataCursor([In] int Index);
        
        [DispId(65)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnDblClickDataPoint(
            [In] int ChannelIndex, 
            [In] int DataIndex);
        
        [DispId(66)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnDblClickAnnotation([In] int Index);
        
        /// <summary>
        /// Declared here although its id is 50, which fits numerically between 49 and 51; because
        /// matching is by id, its position in the list has no effect. Old values come first and new
        /// ones last, in the order Index, OldMin, OldSpan, NewMin, NewSpan.
        /// </summary>
        [DispId(50)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnXAxisMinSpanChange(
            [In] int Index, 
            [In] double OldMin, 
            [In] double OldSpan, 
            [In] double NewMin, 
            [In] double NewSpan);
        
        /// <summary>
        /// Y axis form with the same five-argument order, so the fifth argument is always NewSpan.
        /// </summary>
        [DispId(67)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnYAxisMinSpanChange(
            [In] int Index, 
            [In] double OldMin, 
            [In] double OldSpan, 
            [In] double NewMin, 
            [In] double NewSpan);
        
        [DispId(68)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnAfterSaveProperties();
        
        [DispId(69)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnAfterLoadData();
        
        [DispId(70)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnAfterSaveData();
        
        /// <summary>
        /// The editor notifications are an open and close pair with no arguments.
        /// </summary>
        [DispId(71)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnAfterOpenEditor();
        
        [DispId(72)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnAfterCloseEditor();
        
        /// <summary>
        /// Declared ahead of id 73; its Index names the data cursor the event refers to.
        /// </summary>
        [DispId(74)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnBeforeDataCursorUpdate([In] int Index);
        
        /// <summary>
        /// X axis hint member with the same in-out AText contract as id 49.
        /// </summary>
        [DispId(73)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnXAxisCustomizeHint(
            [In] int Index, 
            [In, MarshalAs(UnmanagedType.BStr), Out] ref string AText);
        
        [DispId(75)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnYAxisCustomizeHint(
            [In] int Index, 
            [In, MarshalAs(UnmanagedType.BStr), Out] ref string AText);
        
        /// <summary>
        /// Here Index refers to a toolbar item, but the text contract is unchanged: the BSTR left
        /// in AText goes back to the caller.
        /// </summary>
        [DispId(76)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnToolBarCustomizeHint(
            [In] int Index, 
            [In, MarshalAs(UnmanagedType.BStr), Out] ref string AText);
        
        /// <summary>
        /// The per-item mouse down members, ids 78 to 85, put the item's Index in front of the
        /// OnMouseDown arguments, giving Index, Button, Shift, X, Y.
        /// </summary>
        [DispId(78)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnMouseDownXAxis(
            [In] int Index, 
            [In] short Button, 
            [In] short Shift, 
            [In] int X, 
            [In] int Y);
        
        [DispId(79)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnMouseDownYAxis(
            [In] int Index, 
            [In] short Button, 
            [In] short Shift, 
            [In] int X, 
            [In] int Y);
        
        [DispId(80)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnMouseDownDataView(
            [In] int Index, 
            [In] short Button, 
            [In] short Shift, 
            [In] int X, 
            [In] int Y);
        
        [DispId(81)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnMouseDownLegend(
            [In] int Index, 
            [In] short Button, 
            [In] short Shift, 
            [In] int X, 
            [In] int Y);
        
        [DispId(82)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnMouseDownChannel(
            [In] int Index, 
            [In] short Button, 
            [In] short Shift, 
            [In] int X, 
            [In] int Y);
        
        [DispId(83)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnMouseDownLimit(
            [In] int Index, 
            [In] short Button, 
            [In] short Shift, 
            [In] int X, 
            [In] int Y);
        
        [DispId(84)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnMouseDownDataCursor(
            [In] int Index, 
            [In] short Button, 
            [In] short Shift, 
            [In] int X, 
            [In] int Y);
        
        [DispId(85)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnMouseDownAnnotation(
            [In] int Index, 
            [In] short Button, 
            [In] short Shift, 
            [In] int X, 
            [In] int Y);
        
        /// <summary>
        /// The mouse up members, ids 86 to 93, use exactly the same five-argument order as the
        /// mouse down group.
        /// </summary>
        [DispId(86)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnMouseUpXAxis(
            [In] int Index, 
            [In] short Button, 
            [In] short Shift, 
            [In] int X, 
            [In] int Y);
        
        [DispId(87)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnMouseUpYAxis(
            [In] int Index, 
            [In] short Button, 
            [In] short Shift, 
            [In] int X, 
            [In] int Y);
        
        [DispId(88)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnMouseUpDataView(
            [In] int Index, 
            [In] short Button, 
            [In] short Shift, 
            [In] int X, 
            [In] int Y);
        
        [DispId(89)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnMouseUpLegend(
            [In] int Index, 
            [In] short Button, 
            [In] short Shift, 
            [In] int X, 
            [In] int Y);
        
        [DispId(90)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnMouseUpChannel(
            [In] int Index, 
            [In] short Button, 
            [In] short Shift, 
            [In] int X, 
            [In] int Y);
        
        [DispId(91)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnMouseUpLimit(
            [In] int Index, 
            [In] short Button, 
            [In] short Shift, 
            [In] int X, 
            [In] int Y);
        
        [DispId(92)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnMouseUpDataCursor(
            [In] int Index, 
            [In] short Button, 
            [In] short Shift, 
            [In] int X, 
            [In] int Y);
        
        [DispId(93)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnMouseUpAnnotation(
            [In] int Index, 
            [In] short Button, 
            [In] short Shift, 
            [In] int X, 
            [In] int Y);
        
        /// <summary>
        /// The per-item mouse move members, ids 94 to 101, drop Button just as OnMouseMove does,
        /// leaving Index, Shift, X, Y.
        /// </summary>
        [DispId(94)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnMouseMoveXAxis(
            [In] int Index, 
            [In] short Shift, 
            [In] int X, 
            [In] int Y);
        
        [DispId(95)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnMouseMoveYAxis(
            [In] int Index, 
            [In] short Shift, 
            [In] int X, 
            [In] int Y);
        
        [DispId(96)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnMouseMoveDataView(
            [In] int Index, 
            [In] short Shift, 
            [In] int X, 
            [In] int Y);
        
        [DispId(97)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnMouseMoveLegend(
            [In] int Index, 
            [In] short Shift, 
            [In] int X, 
            [In] int Y);
        
        [DispId(98)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnMouseMoveChannel(
            [In] int Index, 
            [In] short Shift, 
            [In] int X, 
            [In] int Y);
        
        [DispId(99)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnMouseMoveLimit(
            [In] int Index, 
            [In] short Shift, 
            [In] int X, 
            [In] int Y);
        
        [DispId(100)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnMouseMoveDataCursor(
            [In] int Index, 
            [In] short Shift, 
            [In] int X, 
            [In] int Y);
        
        /// <summary>
        /// Highest dispatch id declared; a member with an id the control never raises would simply
        /// never be called.
        /// </summary>
        [DispId(101)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnMouseMoveAnnotation(
            [In] int Index, 
            [In] short Shift, 
            [In] int X, 
            [In] int Y);
    }
}
#pragma warning restore 1591
