/*
 * Declares a COM interface for a form control's size, position, grouping, selection, focus,
 * z-order and bound value. The implementation lives in a COM object, not in .NET code. Each method
 * is marked as runtime-implemented, so COM interop forwards every call to the object, and a
 * failing HRESULT comes back as an exception. Size and position can be set through paired
 * _Set/_Get methods that pass plain ints, or through Move, which takes optional VARIANTs. A
 * separate set of getters reads the Old values of Left, Top, Width and Height.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Security;

namespace VALLAVIKForm
{
    /// <summary>
    /// The Guid is the interface identifier used when the COM object is queried for this interface,
    /// so changing it makes the cast fail. Calls are bound to the object's slots by declaration
    /// order, so reordering, inserting or removing members sends every later call to the wrong
    /// slot.
    /// </summary>
    [Guid("E205BEC6-692D-11D2-8D1B-006008319779")]
    [TypeLibType(4160)]
    [ComImport]
    public interface IControl
    {
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743816)]
        void _SetHeight([In] int Height);

        /// <summary>
        /// Getters hand back their value through an out parameter instead of a return value, so a
        /// caller writes, for example, _GetHeight(out int h) and then reads h.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743817)]
        void _GetHeight(out int Height);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743825)]
        void _SetLeft([In] int Left);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743826)]
        void _GetLeft(out int Left);

        /// <summary>
        /// The Old position and size values have getters only, so they cannot be assigned through
        /// this interface.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743831)]
        void _GetOldHeight(out int OldHeight);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743833)]
        void _GetOldLeft(out int OldLeft);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743835)]
        void _GetOldTop(out int OldTop);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743837)]
        void _GetOldWidth(out int OldWidth);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743851)]
        void _SetTop([In] int Top);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743852)]
        void _GetTop(out int Top);

        /// <summary>
        /// set_BoundValue and get_BoundValue share one DispId and are marked SpecialName, so they
        /// form the put and get halves of a single BoundValue property. The setter passes its
        /// VARIANT by reference.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [SpecialName]
        [TypeLibFunc(84)]
        [DispId(-2147385328)]
        void set_BoundValue([In][MarshalAs(UnmanagedType.Struct)] ref object BoundValue);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [SpecialName]
        [TypeLibFunc(84)]
        [DispId(-2147385328)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_BoundValue();

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743859)]
        void _SetWidth([In] int Width);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743860)]
        void _GetWidth(out int Width);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743867)]
        void _SetIsGroupControl([In] bool IsGroupControl);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743868)]
        void _GetIsGroupControl(out bool IsGroupControl);

        /// <summary>
        /// The group control crosses as a COM interface pointer, so the Control passed in is
        /// marshaled to its underlying COM interface.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743869)]
        void _SetGroupControl([In][MarshalAs(UnmanagedType.Interface)] Control GroupControl);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743870)]
        void _GetGroupControl([MarshalAs(UnmanagedType.Interface)] out Control GroupControl);

        /// <summary>
        /// Both results come back as plain ints through out parameters, and nothing here turns them
        /// into managed objects.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(-2147385081)]
        [TypeLibFunc(64)]
        void GetGroupControls(out int pppIControlsInGroup, out int pCount);

        /// <summary>
        /// Every argument is optional and marshaled as a VARIANT, so a caller can supply only part
        /// of the geometry. For example, Move(10, 20) passes Left and Top and omits Width, Height
        /// and Layout. _Move below takes all four values as required ints instead.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(-2147385088)]
        void Move(
            [In][Optional][MarshalAs(UnmanagedType.Struct)] object Left,
            [In][Optional][MarshalAs(UnmanagedType.Struct)] object Top,
            [In][Optional][MarshalAs(UnmanagedType.Struct)] object Width,
            [In][Optional][MarshalAs(UnmanagedType.Struct)] object Height,
            [In][Optional][MarshalAs(UnmanagedType.Struct)] object Layout);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(-2147385083)]
        void ZOrder(
            [In][Optional][MarshalAs(UnmanagedType.Struct)] object zPosition);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [TypeLibFunc(64)]
        [DispId(-2147385086)]
        void Select([In] bool SelectInGroup);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(-2147385085)]
        void SetFocus();

        /// <summary>
        /// Sets the selection flag, a message VARIANT and an fmSelectAction value together in one
        /// call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743876)]
        void _SetSelectWithMsg(
            [In] bool fSelect, 
            [In][MarshalAs(UnmanagedType.Struct)] object varMsg, 
            [In] fmSelectAction eAction);

        /// <summary>
        /// _GethWnd and _GetID return their int directly, unlike the _Get property methods above,
        /// which use out parameters.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743877)]
        int _GethWnd();

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743878)]
        int _GetID();

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743879)]
        void _Move([In] int Left, [In] int Top, [In] int Width, [In] int Height);

        /// <summary>
        /// This is the typed form of ZOrder: it takes an fmZOrder value instead of an optional
        /// VARIANT.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743880)]
        void _ZOrder([In] fmZOrder zPosition);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610743881)]
        void OnDiagramObjPropertyChange([In] int dispid);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(-2147385082)]
        void Invalidate();
    }
}
