/*
 * Declares a runtime-implemented COM interface for a frame container. It covers the inside size,
 * scroll extents and offsets, palette and XOR color as int getter and setter pairs, picture
 * assignment, and editing commands such as Copy, Cut, Paste, Undo and Redo. COM interop forwards
 * each call to the object's slot in declaration order, so members must keep their order and
 * signatures. Scroll position can be set one axis at a time through the _Set methods, or both at
 * once through SetScrollLeftTop.
 */
using stdole;
using System;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Security;

namespace VALLAVIKForm
{
    /// <summary>
    /// DefaultMember names Controls as the member that late-bound callers reach when they use the
    /// object without naming a member.
    /// </summary>
    [Guid("E205BEC8-692D-11D2-8D1B-006008319779")]
    [DefaultMember("Controls")]
    [TypeLibType(4176)]
    [ComImport]
    public interface IOptionFrame
    {
        /// <summary>
        /// The inside size has getters only, so it is read-only through this interface.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743830)]
        void _GetInsideHeight(out int InsideHeight);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743832)]
        void _GetInsideWidth(out int InsideWidth);

        /// <summary>
        /// let_MouseIcon and let_Picture are SpecialName accessors that assign a stdole StdPicture
        /// passed as a COM interface pointer. No matching getters are declared here.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [SpecialName]
        [TypeLibFunc(4)]
        [DispId(-522)]
        void let_MouseIcon([In][MarshalAs(UnmanagedType.Interface)] StdPicture MouseIcon);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [SpecialName]
        [DispId(-523)]
        [TypeLibFunc(4)]
        void let_Picture([In][MarshalAs(UnmanagedType.Interface)] StdPicture Picture);

        /// <summary>
        /// The palette is exchanged as a plain int handle value in both directions.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743852)]
        void _SetClientPalette([In] int HPalette);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743853)]
        void _GetClientPalette(out int HPalette);

        /// <summary>
        /// Each scroll value has a _Set and _Get pair with consecutive DispIds. The Min values for
        /// left and top are set and read the same way as the offsets themselves.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743854)]
        void _SetScrollHeight([In] int ScrollHeight);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743855)]
        void _GetScrollHeight(out int ScrollHeight);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743858)]
        void _SetScrollLeft([In] int ScrollLeft);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743859)]
        void _GetScrollLeft(out int ScrollLeft);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743860)]
        void _SetScrollLeftMin([In] int ScrollLeftMin);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743861)]
        void _GetScrollLeftMin(out int ScrollLeftMin);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743864)]
        void _SetScrollTop([In] int ScrollTop);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743865)]
        void _GetScrollTop(out int ScrollTop);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743866)]
        void _SetScrollTopMin([In] int ScrollTopMin);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743867)]
        void _GetScrollTopMin(out int ScrollTopMin);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743870)]
        void _SetScrollWidth([In] int ScrollWidth);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743871)]
        void _GetScrollWidth(out int ScrollWidth);

        /// <summary>
        /// The XOR color crosses as a plain int color value, set and read like the scroll values.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743879)]
        void _SetXORColor([In] int clrXOR);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743880)]
        void _GetXORColor(out int clrXOR);

        /// <summary>
        /// The editing and repaint commands use DispIds 512 through 519, take no arguments and
        /// return nothing, so a failure shows up only as an exception from a failing HRESULT.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(512)]
        void Copy();

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(513)]
        void Cut();

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(514)]
        void Paste();

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(515)]
        void RedoAction();

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(516)]
        void Repaint();

        /// <summary>
        /// Either axis may be left out. For example, Scroll(x) passes only xAction and omits
        /// yAction.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(517)]
        void Scroll(
            [In][Optional][MarshalAs(UnmanagedType.Struct)] object xAction,
            [In][Optional][MarshalAs(UnmanagedType.Struct)] object yAction);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(518)]
        void SetDefaultTabOrder();

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(519)]
        void UndoAction();

        /// <summary>
        /// Sets both scroll offsets in one call with plain ints, instead of calling _SetScrollLeft
        /// and _SetScrollTop separately.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(529)]
        void SetScrollLeftTop([In] int lScrollLeft, [In] int lScrollTop);
    }
}
