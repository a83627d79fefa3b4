/*
 * Declares the dispatch-only event interface for the spin button control, followed by the first
 * two managed delegates that match it. Events are bound by DispId. The set is the same as
 * ScrollbarEvents, except that SpinUp and SpinDown, with DispIds 5 and 6, take the place of
 * Scroll. Cancel, Data, Effect, KeyCode, KeyAscii and Description arrive as COM interface
 * references, while coordinates, Shift, Number and the BSTR strings arrive as values. The
 * delegates at the end are hidden from COM and copy the AfterUpdate and BeforeDragOver signatures
 * for managed handlers.
 */
namespace MSForms
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// The interface is IDispatch-only and hidden in the type library, and SpinButtonClass names it
    /// in ComSourceInterfaces as its event source.
    /// </summary>
    [ComImport, Guid("79176FB2-B7F2-11CE-97EF-00AA006D2776"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable)]
    public interface SpinbuttonEvents
    {
        /// <summary>
        /// The DispId sits in a separate attribute list here, which has the same effect as
        /// combining it with the other attributes.
        /// </summary>
        [DispId(3)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig]
        void BeforeDragOver([In, MarshalAs(UnmanagedType.Interface)] ReturnBoolean Cancel, [In, MarshalAs(UnmanagedType.Interface)] DataObject Data, [In] float X, [In] float Y, [In] fmDragState DragState, [In, MarshalAs(UnmanagedType.Interface)] ReturnEffect Effect, [In] short Shift);
        /// <summary>
        /// Takes the same arguments as BeforeDragOver, except that fmAction comes second and no
        /// fmDragState is passed.
        /// </summary>
        [DispId(4), PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void BeforeDropOrPaste([In, MarshalAs(UnmanagedType.Interface)] ReturnBoolean Cancel, [In] fmAction Action, [In, MarshalAs(UnmanagedType.Interface)] DataObject Data, [In] float X, [In] float Y, [In, MarshalAs(UnmanagedType.Interface)] ReturnEffect Effect, [In] short Shift);
        /// <summary>
        /// Change uses DispId 2, as on ScrollbarEvents, and is the only member here carrying a
        /// TypeLibFunc flag.
        /// </summary>
        [TypeLibFunc(0x200), DispId(2), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig]
        void Change();
        /// <summary>
        /// Source and HelpFile are marshaled as BSTR strings, while Description and CancelDisplay
        /// are interface references.
        /// </summary>
        [DispId(-608), PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Error([In] short Number, [In, MarshalAs(UnmanagedType.Interface)] ReturnString Description, [In] int SCode, [In, MarshalAs(UnmanagedType.BStr)] string Source, [In, MarshalAs(UnmanagedType.BStr)] string HelpFile, [In] int HelpContext, [In, MarshalAs(UnmanagedType.Interface)] ReturnBoolean CancelDisplay);
        /// <summary>
        /// The three key events share one pattern: the key value is an interface reference, and
        /// Shift, where present, is a plain short.
        /// </summary>
        [DispId(-602), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig]
        void KeyDown([In, MarshalAs(UnmanagedType.Interface)] ReturnInteger KeyCode, [In] short Shift);
        [DispId(-603), PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void KeyPress([In, MarshalAs(UnmanagedType.Interface)] ReturnInteger KeyAscii);
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(-604)]
        void KeyUp([In, MarshalAs(UnmanagedType.Interface)] ReturnInteger KeyCode, [In] short Shift);
        /// <summary>
        /// SpinUp and SpinDown take no arguments, so a handler learns only which of the two fired.
        /// </summary>
        [DispId(5), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig]
        void SpinUp();
        [PreserveSig, DispId(6), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SpinDown();
        [DispId(-2147384830), PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Enter();
        [PreserveSig, DispId(-2147384829), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Exit([In, MarshalAs(UnmanagedType.Interface)] ReturnBoolean Cancel);
        /// <summary>
        /// Exit and BeforeUpdate each receive only a Cancel interface reference.
        /// </summary>
        [DispId(-2147384831), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig]
        void BeforeUpdate([In, MarshalAs(UnmanagedType.Interface)] ReturnBoolean Cancel);
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(-2147384832)]
        void AfterUpdate();
    }
    /// <summary>
    /// Takes no parameters, matching SpinbuttonEvents.AfterUpdate.
    /// </summary>
    [ComVisible(false)]
    public delegate void SpinbuttonEvents_AfterUpdateEventHandler();

    /// <summary>
    /// Has the same parameters and marshaling as SpinbuttonEvents.BeforeDragOver.
    /// </summary>
    [ComVisible(false)]
    public delegate void SpinbuttonEvents_BeforeDragOverEventHandler([In, MarshalAs(UnmanagedType.Interface)] ReturnBoolean Cancel, [In, MarshalAs(UnmanagedType.Interface)] DataObject Data, [In] float X, [In] float Y, [In] fmDragState DragState, [In, MarshalAs(UnmanagedType.Interface)] ReturnEffect Effect, [In] short Shift);
}
