/*
 * Declares a COM dispatch interface, identified by a fixed GUID, that lists the notifications a
 * plotting object can raise: mouse and keyboard input, clicks, focus changes, axis range changes,
 * popup menus, printing, property and data load or save, and text customisation. Managed code
 * implements the interface, and the COM side calls each member through IDispatch using its numeric
 * DispId. Most members only pass values in. The members with [In][Out] ref parameters also let the
 * handler send a value back, such as a replacement label or hint string, a key code, a zoom
 * rectangle or a Cancel flag. The interface keeps no state and sets no required order of calls.
 */
namespace iPlotLibrary
{
  using System.Runtime.CompilerServices;
  using System.Runtime.InteropServices;

  /// <summary>
  /// ComImport with InterfaceIsIDispatch makes this a dispinterface, so calls are matched by DispId
  /// and not by the order of declarations. The GUID and every DispId must therefore match the COM
  /// type library exactly, and renumbering a DispId changes which member a given call reaches.
  /// </summary>
  [ComImport]
  [Guid("D5C6AAFC-44A2-492C-91A8-87728A391703")]
  [TypeLibType(TypeLibTypeFlags.FDispatchable)]
  [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
  public interface IiXYPlotXEvents
  {
    /// <summary>
    /// The first five members also carry PreserveSig, which tells the runtime to use the declared
    /// signature as it stands instead of mapping an HRESULT return.
    /// </summary>
    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
    [DispId(1)]
    void OnClick();

    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
    [DispId(2)]
    void OnDblClick();

    /// <summary>
    /// Button and Shift arrive as raw 16-bit codes, and X and Y as 32-bit ints. Nothing here
    /// converts them, so a handler sees exactly the values the caller sent.
    /// </summary>
    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
    [DispId(3)]
    void OnMouseDown([In] short Button, [In] short Shift, [In] int X, [In] int Y);

    /// <summary>
    /// Unlike OnMouseDown and OnMouseUp, this member has no Button argument, only Shift and the
    /// coordinates.
    /// </summary>
    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
    [DispId(4)]
    void OnMouseMove([In] short Shift, [In] int X, [In] int Y);

    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
    [DispId(5)]
    void OnMouseUp([In] short Button, [In] short Shift, [In] int X, [In] int Y);

    /// <summary>
    /// Index is passed by value, and its valid range is set entirely by the caller; nothing in this
    /// interface checks it.
    /// </summary>
    [DispId(6)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void OnDataCursorChange([In] int Index);

    /// <summary>
    /// The old and new values arrive together, so a handler can work out the change without keeping
    /// its own copy. For example, OldValue 10 and NewValue 25 give a difference of 15.
    /// </summary>
    [DispId(7)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void OnXAxisSpanChange([In] int Index, [In] double OldValue, [In] double NewValue);

    [DispId(8)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void OnXAxisMinChange([In] int Index, [In] double OldValue, [In] double NewValue);

    [DispId(9)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void OnYAxisSpanChange([In] int Index, [In] double OldValue, [In] double NewValue);

    [DispId(10)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void OnYAxisMinChange([In] int Index, [In] double OldValue, [In] double NewValue);

    /// <summary>
    /// ALabel is an in/out BSTR. The handler receives the current text, and any string it assigns
    /// is marshaled back to the caller, while leaving it unchanged returns the original. Value is
    /// passed in alongside it as a plain double.
    /// </summary>
    [DispId(11)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void OnXAxisCustomizeLabel([In] int Index, [In] double Value, [In][Out][MarshalAs(UnmanagedType.BStr)] ref string ALabel);

    /// <summary>
    /// Same contract as OnXAxisCustomizeLabel: Index and Value are inputs only, and only ALabel can
    /// carry a result back.
    /// </summary>
    [DispId(12)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void OnYAxisCustomizeLabel([In] int Index, [In] double Value, [In][Out][MarshalAs(UnmanagedType.BStr)] ref string ALabel);

    /// <summary>
    /// This pair and the load, save and editor notifications further down take no arguments, so
    /// they can only signal that something happened.
    /// </summary>
    [DispId(13)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void OnBeforePrint();

    [DispId(14)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void OnAfterPrint();

    /// <summary>
    /// Takes two indices instead of one, so the handler gets both the channel and the position
    /// within it. OnDblClickDataPoint uses the same pair.
    /// </summary>
    [DispId(15)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void OnClickDataPoint([In] int ChannelIndex, [In] int DataIndex);

    [DispId(16)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void OnClickAnnotation([In] int Index);

    /// <summary>
    /// The got-focus members (DispIds 17 to 22 and 39) each receive only an Index, and the
    /// lost-focus members (23 to 28 and 40) mirror them one for one.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(17)]
    void OnGotFocusChannel([In] int Index);

    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(18)]
    void OnGotFocusXAxis([In] int Index);

    [DispId(19)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void OnGotFocusYAxis([In] int Index);

    [DispId(20)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void OnGotFocusDataCursor([In] int Index);

    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(21)]
    void OnGotFocusDataView([In] int Index);

    [DispId(22)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void OnGotFocusLegend([In] int Index);

    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(23)]
    void OnLostFocusChannel([In] int Index);

    [DispId(24)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void OnLostFocusXAxis([In] int Index);

    [DispId(25)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void OnLostFocusYAxis([In] int Index);

    [DispId(26)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void OnLostFocusDataCursor([In] int Index);

    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(27)]
    void OnLostFocusDataView([In] int Index);

    [DispId(28)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void OnLostFocusLegend([In] int Index);

    /// <summary>
    /// The two limit-line members follow the same old/new pattern as the axis change events, with
    /// all values passed in only.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(29)]
    void OnLimitLine1PositionChange([In] int Index, [In] double OldValue, [In] double NewValue);

    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(30)]
    void OnLimitLine2PositionChange([In] int Index, [In] double OldValue, [In] double NewValue);

    [DispId(31)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void OnBeforeLoadProperties();

    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(32)]
    void OnAfterLoadProperties();

    /// <summary>
    /// Every parameter here is in/out. A handler can move the rectangle's edges or set Cancel, and
    /// the changed values go back to the caller. For example, raising Left from 40 to 50 hands 50
    /// back.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(33)]
    void OnBeforeZoomBox([In][Out] ref int Left, [In][Out] ref int Top, [In][Out] ref int Right, [In][Out] ref int Bottom, [In][Out] ref bool Cancel);

    [DispId(34)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void OnAnnotationCoordinatesChange([In] int Index);

    /// <summary>
    /// Key is an in/out short, so a handler can replace the code before it returns. OnKeyDown and
    /// OnKeyUp pass Shift by value as well, and that value cannot be changed.
    /// </summary>
    [DispId(35)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void OnKeyPress([In][Out] ref short Key);

    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(36)]
    void OnKeyDown([In][Out] ref short Key, [In] short Shift);

    [DispId(37)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void OnKeyUp([In][Out] ref short Key, [In] short Shift);

    [DispId(38)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void OnAnnotationCoordinatesChangeFinished([In] int Index);

    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(39)]
    void OnGotFocusAnnotation([In] int Index);

    [DispId(40)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void OnLostFocusAnnotation([In] int Index);

    /// <summary>
    /// The popup-menu members (DispIds 41 to 48) share this signature. Only Cancel is in/out;
    /// ScreenX and ScreenY are passed by value, so changing them inside the handler has no effect
    /// on the caller.
    /// </summary>
    [DispId(41)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void OnPopupMenuChannel([In] int Index, [In][Out] ref bool Cancel, [In] int ScreenX, [In] int ScreenY);

    [DispId(42)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void OnPopupMenuXAxis([In] int Index, [In][Out] ref bool Cancel, [In] int ScreenX, [In] int ScreenY);

    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(43)]
    void OnPopupMenuYAxis([In] int Index, [In][Out] ref bool Cancel, [In] int ScreenX, [In] int ScreenY);

    [DispId(44)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void OnPopupMenuDataCursor([In] int Index, [In][Out] ref bool Cancel, [In] int ScreenX, [In] int ScreenY);

    [DispId(45)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void OnPopupMenuDataView([In] int Index, [In][Out] ref bool Cancel, [In] int ScreenX, [In] int ScreenY);

    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(46)]
    void OnPopupMenuLegend([In] int Index, [In][Out] ref bool Cancel, [In] int ScreenX, [In] int ScreenY);

    [DispId(47)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void OnPopupMenuAnnotation([In] int Index, [In][Out] ref bool Cancel, [In] int ScreenX, [In] int ScreenY);

    [DispId(48)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void OnPopupMenuLimit([In] int Index, [In][Out] ref bool Cancel, [In] int ScreenX, [In] int ScreenY);

    /// <summary>
    /// AText is an in/out BSTR, like ALabel, but no numeric value comes with it. The hint members
    /// at DispIds 73, 75 and 76 use the same shape.
    /// </summary>
    [DispId(49)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void OnDataCursorCustomizeHint([In] int Index, [In][Out][MarshalAs(UnmanagedType.BStr)] ref string AText);

    /// <summary>
    /// The click members (DispIds 51 to 57) and the double-click members (58 to 64 and 66) each
    /// pass a single Index. DispId 50 does not appear here; it is used by OnXAxisMinSpanChange
    /// further down.
    /// </summary>
    [DispId(51)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void OnClickXAxis([In] int Index);

    [DispId(52)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void OnClickYAxis([In] int Index);

    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(53)]
    void OnClickDataView([In] int Index);

    [DispId(54)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void OnClickLegend([In] int Index);

    [DispId(55)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void OnClickChannel([In] int Index);

    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(56)]
    void OnClickLimit([In] int Index);

    [DispId(57)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void OnClickDataCursor([In] int Index);

    [DispId(58)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void OnDblClickXAxis([In] int Index);

    [DispId(59)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void OnDblClickYAxis([In] int Index);

    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(60)]
    void OnDblClickDataView([In] int Index);

    [DispId(61)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void OnDblClickLegend([In] int Index);

    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(62)]
    void OnDblClickChannel([In] int Index);

    [DispId(63)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void OnDblClickLimit([In] int Index);

    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(64)]
    void OnDblClickDataCursor([In] int Index);

    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(65)]
    void OnDblClickDataPoint([In] int ChannelIndex, [In] int DataIndex);

    [DispId(66)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void OnDblClickAnnotation([In] int Index);

    /// <summary>
    /// Declared after DispId 66 but numbered 50, which works because dispatch follows the DispId
    /// and not the position. The minimum and span arrive as old/new pairs in a single call. For
    /// example, OldMin 0, OldSpan 100, NewMin 20 and NewSpan 50 give a change of +20 in the minimum
    /// and -50 in the span.
    /// </summary>
    [DispId(50)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void OnXAxisMinSpanChange([In] int Index, [In] double OldMin, [In] double OldSpan, [In] double NewMin, [In] double NewSpan);

    /// <summary>
    /// Same five-argument layout as OnXAxisMinSpanChange, so a handler for both can share code,
    /// with the argument order kept.
    /// </summary>
    [DispId(67)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void OnYAxisMinSpanChange([In] int Index, [In] double OldMin, [In] double OldSpan, [In] double NewMin, [In] double NewSpan);

    [DispId(68)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void OnAfterSaveProperties();

    [DispId(69)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void OnAfterLoadData();

    [DispId(70)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void OnAfterSaveData();

    [DispId(71)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void OnAfterOpenEditor();

    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(72)]
    void OnAfterCloseEditor();

    /// <summary>
    /// Declared before OnXAxisCustomizeHint even though its DispId (74) is higher than that
    /// member's (73); only the IDs themselves need to match the type library.
    /// </summary>
    [DispId(74)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void OnBeforeDataCursorUpdate([In] int Index);

    [DispId(73)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void OnXAxisCustomizeHint([In] int Index, [In][Out][MarshalAs(UnmanagedType.BStr)] ref string AText);

    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(75)]
    void OnYAxisCustomizeHint([In] int Index, [In][Out][MarshalAs(UnmanagedType.BStr)] ref string AText);

    /// <summary>
    /// Follows the same AText in/out contract as the axis hint members, keyed by Index.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(76)]
    void OnToolBarCustomizeHint([In] int Index, [In][Out][MarshalAs(UnmanagedType.BStr)] ref string AText);

    /// <summary>
    /// The per-element mouse-down members (DispIds 78 to 85) put Index before Button, Shift, X and
    /// Y. Keeping that argument order matters, because the arguments are bound by position.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(78)]
    void OnMouseDownXAxis([In] int Index, [In] short Button, [In] short Shift, [In] int X, [In] int Y);

    [DispId(79)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void OnMouseDownYAxis([In] int Index, [In] short Button, [In] short Shift, [In] int X, [In] int Y);

    [DispId(80)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void OnMouseDownDataView([In] int Index, [In] short Button, [In] short Shift, [In] int X, [In] int Y);

    [DispId(81)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void OnMouseDownLegend([In] int Index, [In] short Button, [In] short Shift, [In] int X, [In] int Y);

    [DispId(82)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void OnMouseDownChannel([In] int Index, [In] short Button, [In] short Shift, [In] int X, [In] int Y);

    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(83)]
    void OnMouseDownLimit([In] int Index, [In] short Button, [In] short Shift, [In] int X, [In] int Y);

    [DispId(84)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void OnMouseDownDataCursor([In] int Index, [In] short Button, [In] short Shift, [In] int X, [In] int Y);

    [DispId(85)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void OnMouseDownAnnotation([In] int Index, [In] short Button, [In] short Shift, [In] int X, [In] int Y);

    /// <summary>
    /// The mouse-up members (DispIds 86 to 93) match the mouse-down family argument for argument,
    /// and all of their parameters are inputs only.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(86)]
    void OnMouseUpXAxis([In] int Index, [In] short Button, [In] short Shift, [In] int X, [In] int Y);

    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(87)]
    void OnMouseUpYAxis([In] int Index, [In] short Button, [In] short Shift, [In] int X, [In] int Y);

    [DispId(88)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void OnMouseUpDataView([In] int Index, [In] short Button, [In] short Shift, [In] int X, [In] int Y);

    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(89)]
    void OnMouseUpLegend([In] int Index, [In] short Button, [In] short Shift, [In] int X, [In] int Y);

    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(90)]
    void OnMouseUpChannel([In] int Index, [In] short Button, [In] short Shift, [In] int X, [In] int Y);

    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(91)]
    void OnMouseUpLimit([In] int Index, [In] short Button, [In] short Shift, [In] int X, [In] int Y);

    [DispId(92)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void OnMouseUpDataCursor([In] int Index, [In] short Button, [In] short Shift, [In] int X, [In] int Y);

    [DispId(93)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void OnMouseUpAnnotation([In] int Index, [In] short Button, [In] short Shift, [In] int X, [In] int Y);

    /// <summary>
    /// The per-element mouse-move members (DispIds 94 to 101) leave out Button, like the general
    /// OnMouseMove, and take Index, Shift, X and Y.
    /// </summary>
    [DispId(94)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void OnMouseMoveXAxis([In] int Index, [In] short Shift, [In] int X, [In] int Y);

    [DispId(95)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void OnMouseMoveYAxis([In] int Index, [In] short Shift, [In] int X, [In] int Y);

    [DispId(96)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void OnMouseMoveDataView([In] int Index, [In] short Shift, [In] int X, [In] int Y);

    [DispId(97)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void OnMouseMoveLegend([In] int Index, [In] short Shift, [In] int X, [In] int Y);

    [DispId(98)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void OnMouseMoveChannel([In] int Index, [In] short Shift, [In] int X, [In] int Y);

    [DispId(99)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void OnMouseMoveLimit([In] int Index, [In] short Shift, [In] int X, [In] int Y);

    [DispId(100)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void OnMouseMoveDataCursor([In] int Index, [In] short Shift, [In] int X, [In] int Y);

    /// <summary>
    /// Closes the mouse-move family at DispId 101, the highest ID declared in this interface.
    /// </summary>
    [DispId(101)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void OnMouseMoveAnnotation([In] int Index, [In] short Shift, [In] int X, [In] int Y);
  }
}
