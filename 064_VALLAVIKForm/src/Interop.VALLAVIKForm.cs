/*
 * Declares managed definitions for a COM type library: enumerations whose members carry fixed
 * numeric values, and the ComImport interface _UserForm through which a COM object is called. Most
 * enums carry a Guid attribute that gives them their type-library identity. _UserForm derives from
 * IOptionFrame, redeclares members with new, and gives each one a DispId. Calls can therefore go
 * either through the vtable or through IDispatch. Because the vtable slots follow the order of
 * declaration, the interface members must not be reordered or removed.
 */
namespace VALLAVIKForm
{
    using System;
    using System.Reflection;
    using System.Runtime.InteropServices;
    using stdole;

    // 1 Enumerations
    #region Enumerations

    // 1.1 Enum fmAction
    [Guid("570C03E0-F797-11CE-B9EC-00AA006B1A69")]
    public enum fmAction
    {
        /// <summary>
        /// The values are explicit because the COM side exchanges raw integers. Renumbering a
        /// member silently changes what is sent.
        /// </summary>
        fmActionCut = 0,
        fmActionCopy = 1,
        fmActionPaste = 2,
        fmActionDragDrop = 3
    }

    // 1.2 Enum fmAlignment
    [Guid("CD474E84-A35F-101A-BEB9-00006B827DA8")]
    public enum fmAlignment
    {
        fmAlignmentLeft,
        fmAlignmentRight
    }

    // 1.3 Enum fmBackStyle
    [Guid("1AFB3130-C129-11CD-A777-00DD01143C57")]
    public enum fmBackStyle
    {
        fmBackStyleTransparent,
        fmBackStyleOpaque
    }

    // 1.4 Enum fmBorderStyle
    [Guid("5931055C-16BA-101B-989C-00006B82871A")]
    public enum fmBorderStyle
    {
        fmBorderStyleNone,
        fmBorderStyleSingle
    }

    // 1.5 Enum fmBorders
    [TypeLibType((short)0x0010), Guid("E1FC1640-70DF-101B-BC16-00AA003E3B29")]
    public enum fmBorders
    {
        fmBordersNone,
        fmBordersBox,
        fmBordersLeft,
        fmBordersTop
    }

    // 1.6 Enum fmButtonStyle
    [TypeLibType((short)0x0010), Guid("FDE774C0-9AA8-11CD-84DB-00006B82871A")]
    public enum fmButtonStyle
    {
        fmButtonStylePushButton,
        fmButtonStyleToggleButton
    }

    // 1.7 Enum fmControlSelectionFlags
    public enum fmControlSelectionFlags
    {
        /// <summary>
        /// Each value is a distinct bit (0x80, 0x100, 0x200, 0x400), so values can be OR-ed
        /// together. For example, NoResize | NoMove gives 384. The enum has no [Flags] attribute,
        /// so ToString prints combinations such as 384 as plain numbers.
        /// </summary>
        fmControlSelectionFlagsNoResize = 128,
        fmControlSelectionFlagsNoMove = 256,
        fmControlSelectionFlagsNoShow = 512,
        fmControlSelectionFlagsNoSelection = 1024
    }

    // 1.8 Enum fmCycle
    [Guid("3DBDD630-DD73-11CE-8CD1-00AA0044BB60")]
    public enum fmCycle
    {
        fmCycleAllForms,
        /// <summary>
        /// The value 1 has no name: AllForms is 0 and CurrentForm is 2.
        /// </summary>
        fmCycleCurrentForm = 2
    }

    // 1.9 Enum fmDragState
    [Guid("82074C80-EA51-11CE-8043-00AA006009FA")]
    public enum fmDragState
    {
        fmDragStateEnter,
        fmDragStateLeave,
        fmDragStateOver
    }

    // 1.10 Enum fmDropEffect
    [Guid("10BB4720-F797-11CE-B9EC-00AA006B1A69")]
    public enum fmDropEffect
    {
        fmDropEffectNone,
        fmDropEffectCopy,
        fmDropEffectMove,
        /// <summary>
        /// CopyOrMove is 3, which equals Copy | Move (1 | 2).
        /// </summary>
        fmDropEffectCopyOrMove
    }

    // 1.11 Enum fmLayoutEffect
    [Guid("02DFD4F0-EA2B-11CE-8043-00AA006009FA")]
    public enum fmLayoutEffect
    {
        fmLayoutEffectNone,
        fmLayoutEffectInitiate,
        /// <summary>
        /// The underscore-prefixed member continues the implicit count, so it is 2.
        /// </summary>
        _fmLayoutEffectRespond
    }

    // 1.12 Enum fmMode
    [Guid("C63BD250-BCAA-11CE-B64D-00AA004CD6D8")]
    public enum fmMode
    {
        /// <summary>
        /// These are the only negative values in this library's enums. Off is 0, so default(fmMode)
        /// is Off.
        /// </summary>
        fmModeInherit = -2,
        fmModeOn = -1,
        fmModeOff = 0
    }

    // 1.13 Enum fmMousePointer
    [Guid("593104F8-16BA-101B-989C-00006B82871A")]
    public enum fmMousePointer
    {
        fmMousePointerDefault,
        fmMousePointerArrow,
        fmMousePointerCross,
        fmMousePointerIBeam,
        /// <summary>
        /// This jumps from IBeam = 3 to 6, leaving 4 and 5 unnamed. The implicit count then runs
        /// SizeNS = 7 through SizeAll = 15.
        /// </summary>
        fmMousePointerSizeNESW = 6,
        fmMousePointerSizeNS,
        fmMousePointerSizeNWSE,
        fmMousePointerSizeWE,
        fmMousePointerUpArrow,
        fmMousePointerHourGlass,
        fmMousePointerNoDrop,
        fmMousePointerAppStarting,
        fmMousePointerHelp,
        fmMousePointerSizeAll,
        /// <summary>
        /// Custom stands apart at 99, well beyond the contiguous 6–15 range.
        /// </summary>
        fmMousePointerCustom = 99
    }

    // 1.14 Enum fmPicPosition
    [TypeLibType((short)0x0010), Guid("9011F7A0-C130-11CD-9BE1-00006B82871A")]
    public enum fmPicPosition
    {
        /// <summary>
        /// Center is 0 even though it is not a corner. TopLeft through BottomRight follow as 1 to
        /// 8.
        /// </summary>
        fmPicPositionCenter,
        fmPicPositionTopLeft,
        fmPicPositionTopCenter,
        fmPicPositionTopRight,
        fmPicPositionCenterLeft,
        fmPicPositionCenterRight,
        fmPicPositionBottomLeft,
        fmPicPositionBottomCenter,
        fmPicPositionBottomRight
    }

    // 1.15 Enum fmPictureAlignment
    [Guid("3574BBE0-F520-11CE-83F6-00AA00479846")]
    public enum fmPictureAlignment
    {
        fmPictureAlignmentTopLeft,
        fmPictureAlignmentTopRight,
        fmPictureAlignmentCenter,
        fmPictureAlignmentBottomLeft,
        fmPictureAlignmentBottomRight
    }

    // 1.16 Enum fmPictureSizeMode
    [Guid("53327010-E90B-11CE-9E0B-00AA006002F3")]
    public enum fmPictureSizeMode
    {
        fmPictureSizeModeClip,
        fmPictureSizeModeStretch,
        /// <summary>
        /// Zoom is set to 3, so the value 2 has no name here.
        /// </summary>
        fmPictureSizeModeZoom = 3
    }

    // 1.17 Enum fmScrollAction
    [Guid("E0ABC3C0-D199-11CE-8CCE-00AA0044BB60")]
    public enum fmScrollAction
    {
        fmScrollActionNoChange,
        fmScrollActionLineUp,
        fmScrollActionLineDown,
        fmScrollActionPageUp,
        fmScrollActionPageDown,
        fmScrollActionBegin,
        fmScrollActionEnd,
        /// <summary>
        /// Numbering continues implicitly, so this is 7, PropertyChange is 8 and FocusRequest is
        /// 10.
        /// </summary>
        _fmScrollActionAbsoluteChange,
        fmScrollActionPropertyChange,
        fmScrollActionControlRequest,
        fmScrollActionFocusRequest
    }

    // 1.18 Enum fmScrollBars
    [Guid("5931055E-16BA-101B-989C-00006B82871A")]
    public enum fmScrollBars
    {
        fmScrollBarsNone,
        fmScrollBarsHorizontal,
        fmScrollBarsVertical,
        fmScrollBarsBoth
    }

    // 1.19 Enum fmSelectAction
    [TypeLibType((short)0x0010), Guid("C38A8210-6B75-11D1-8E83-006097D2DF48")]
    public enum fmSelectAction
    {
        _fmSelectActionNone,
        _fmSelectActionNoUIActivate
    }

    // 1.20 Enum fmSpecialEffect
    [Guid("A7946240-EA45-11CE-8043-00AA006009FA")]
    public enum fmSpecialEffect
    {
        fmSpecialEffectFlat,
        fmSpecialEffectRaised,
        fmSpecialEffectSunken,
        fmSpecialEffectEtched,
        /// <summary>
        /// Bump jumps to 6, which leaves 4 and 5 unnamed after Etched = 3.
        /// </summary>
        fmSpecialEffectBump = 6
    }

    // 1.21 Enum fmTextAlign
    [Guid("66BAAC90-7C2A-11CE-B783-00AA004BA6AE")]
    public enum fmTextAlign
    {
        /// <summary>
        /// Numbering starts at 1, so default(fmTextAlign), which is 0, matches no named member.
        /// </summary>
        fmTextAlignLeft = 1,
        fmTextAlignCenter,
        fmTextAlignRight
    }

    // 1.22 Enum fmTransitionEffect
    [Guid("0EE49F40-E956-11CE-8141-00AA00611080")]
    public enum fmTransitionEffect
    {
        /// <summary>
        /// The Cover effects take 1 to 8 and the Push effects take 9 to 12, in declaration order.
        /// </summary>
        fmTransitionEffectNone,
        fmTransitionEffectCoverUp,
        fmTransitionEffectCoverRightUp,
        fmTransitionEffectCoverRight,
        fmTransitionEffectCoverRightDown,
        fmTransitionEffectCoverDown,
        fmTransitionEffectCoverLeftDown,
        fmTransitionEffectCoverLeft,
        fmTransitionEffectCoverLeftUp,
        fmTransitionEffectPushUp,
        fmTransitionEffectPushRight,
        fmTransitionEffectPushDown,
        fmTransitionEffectPushLeft
    }

    // 1.23 Enum fmVerticalScrollBarSide
    [Guid("D625CA10-CC59-11CE-B653-00AA004CD6D8")]
    public enum fmVerticalScrollBarSide
    {
        fmVerticalScrollBarSideRight,
        fmVerticalScrollBarSideLeft
    }

    // 1.24 Enum fmZOrder
    [Guid("14C73C30-1612-11CE-9E98-00AA00574A4F")]
    public enum fmZOrder
    {
        fmZOrderFront,
        fmZOrderBack
    }


    #endregion

    // 2 Interfaces
    #region Interfaces

    // 2.1 Interface _UserForm  (function view)
    // IID = {E205BEC9-692D-11D2-8D1B-006008319779}
    [ComImport, Guid("E205BEC9-692D-11D2-8D1B-006008319779"),
     DefaultMember("Controls"),
     TypeLibType((short)0x1050)]
    public interface _UserForm : IOptionFrame
    {
        #region Methods following Interface _UserForm

        /// <summary>
        /// For this ComImport interface, each method without PreserveSig has its HRESULT checked by
        /// the runtime: a failure is thrown as an exception, and a result comes back only through
        /// the out parameter. new hides any same-signature member inherited from IOptionFrame. The
        /// DispId lets late-bound IDispatch callers reach the same member.
        /// </summary>
        [DispId(0x60020016)]
        new void _GetInsideHeight(out int InsideHeight);

        [DispId(0x60020018)]
        new void _GetInsideWidth(out int InsideWidth);

        /// <summary>
        /// The StdPicture is marshalled as a COM interface pointer, not copied into managed data.
        /// </summary>
        [DispId(-522)]
        [TypeLibFunc((short)0x0004)]
        new void let_MouseIcon(
                [In, MarshalAs(UnmanagedType.Interface)] StdPicture MouseIcon);

        [DispId(-523)]
        [TypeLibFunc((short)0x0004)]
        new void let_Picture(
                [In, MarshalAs(UnmanagedType.Interface)] StdPicture Picture);

        /// <summary>
        /// The palette handle travels as a 32-bit int in both the setter and the matching getter.
        /// </summary>
        [DispId(0x6002002C)]
        new void _SetClientPalette(
                [In] int HPalette);

        [DispId(0x6002002D)]
        new void _GetClientPalette(out int HPalette);

        /// <summary>
        /// The scroll members come in set/get pairs with consecutive DispIds. Each getter returns
        /// its value through an out int.
        /// </summary>
        [DispId(0x6002002E)]
        new void _SetScrollHeight(
                [In] int ScrollHeight);

        [DispId(0x6002002F)]
        new void _GetScrollHeight(out int ScrollHeight);

        [DispId(0x60020032)]
        new void _SetScrollLeft(
                [In] int ScrollLeft);

        [DispId(0x60020033)]
        new void _GetScrollLeft(out int ScrollLeft);

        [DispId(0x60020034)]
        new void _SetScrollLeftMin(
                [In] int ScrollLeftMin);

        [DispId(0x60020035)]
        new void _GetScrollLeftMin(out int ScrollLeftMin);

        [DispId(0x60020038)]
        new void _SetScrollTop(
                [In] int ScrollTop);

        [DispId(0x60020039)]
        new void _GetScrollTop(out int ScrollTop);

        [DispId(0x6002003A)]
        new void _SetScrollTopMin(
                [In] int ScrollTopMin);

        [DispId(0x6002003B)]
        new void _GetScrollTopMin(out int ScrollTopMin);

        [DispId(0x6002003E)]
        new void _SetScrollWidth(
                [In] int ScrollWidth);

        [DispId(0x6002003F)]
        new void _GetScrollWidth(out int ScrollWidth);

        /// <summary>
        /// As with the other setters, the color crosses as a raw int, with no managed color
        /// conversion.
        /// </summary>
        [DispId(0x60020047)]
        new void _SetXORColor(
                [In] int clrXOR);

        [DispId(0x60020048)]
        new void _GetXORColor(out int clrXOR);

        /// <summary>
        /// Copy, Cut and Paste take no arguments. They occupy consecutive DispIds 0x200 to 0x202,
        /// separate from the 0x6002xxxx range used above.
        /// </summary>
        [DispId(0x00000200)]
        new void Copy();

        [DispId(0x00000201)]
        new void Cut();

        [DispId(0x00000202)]
        new void Paste();

        [DispId(0x00000203)]
        new void RedoAction();

        [DispId(0x00000204)]
        new void Repaint();

        /// <summary>
        /// Both arguments are marshalled as VARIANTs, so any boxed value can cross. [Optional] lets
        /// callers leave either argument out.
        /// </summary>
        [DispId(0x00000205)]
        new void Scroll(
                [In, Optional, MarshalAs(UnmanagedType.Struct)] object xAction,
                [In, Optional, MarshalAs(UnmanagedType.Struct)] object yAction);

        [DispId(0x00000206)]
        new void SetDefaultTabOrder();

        [DispId(0x00000207)]
        new void UndoAction();

        /// <summary>
        /// Sets both scroll offsets in one call, in place of the separate _SetScrollLeft and
        /// _SetScrollTop calls.
        /// </summary>
        [DispId(0x00000211)]
        new void SetScrollLeftTop(
                [In] int lScrollLeft,
                [In] int lScrollTop);

        #endregion
    }

    #endregion
}
