/*
 * Declares the dispatch-only event interface through which a scroll bar control's COM events reach
 * managed code. Each method is matched to the control's event by its DispId, not by its name or
 * position, so changing a DispId stops that event from arriving at the method. Cancel, Data,
 * Effect, KeyCode, KeyAscii and Description arrive as COM interface references, while coordinates,
 * Shift, Number and the BSTR strings arrive as plain values. The per-event delegates that follow
 * copy these signatures for managed handlers.
 */
namespace MSForms
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, Guid("7B020EC2-AF6C-11CE-9F46-00AA00574A4F"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface ScrollbarEvents
    {
        /// <summary>
        /// X and Y are floats and DragState is an enum, all passed by value; only Cancel, Data and
        /// Effect are interface references.
        /// </summary>
        [DispId(3), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig]
        void BeforeDragOver([In, MarshalAs(UnmanagedType.Interface)] ReturnBoolean Cancel, [In, MarshalAs(UnmanagedType.Interface)] DataObject Data, [In] float X, [In] float Y, [In] fmDragState DragState, [In, MarshalAs(UnmanagedType.Interface)] ReturnEffect Effect, [In] short Shift);
        /// <summary>
        /// Takes the same arguments as BeforeDragOver, except that an fmAction comes second and no
        /// fmDragState is passed.
        /// </summary>
        [DispId(4), PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void BeforeDropOrPaste([In, MarshalAs(UnmanagedType.Interface)] ReturnBoolean Cancel, [In] fmAction Action, [In, MarshalAs(UnmanagedType.Interface)] DataObject Data, [In] float X, [In] float Y, [In, MarshalAs(UnmanagedType.Interface)] ReturnEffect Effect, [In] short Shift);
        /// <summary>
        /// Change is the only event here carrying a TypeLibFunc flag.
        /// </summary>
        [DispId(2), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig, TypeLibFunc(0x200)]
        void Change();
        /// <summary>
        /// Source and HelpFile are marshaled as BSTR strings, but Description is an interface
        /// reference.
        /// </summary>
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(-608)]
        void Error([In] short Number, [In, MarshalAs(UnmanagedType.Interface)] ReturnString Description, [In] int SCode, [In, MarshalAs(UnmanagedType.BStr)] string Source, [In, MarshalAs(UnmanagedType.BStr)] string HelpFile, [In] int HelpContext, [In, MarshalAs(UnmanagedType.Interface)] ReturnBoolean CancelDisplay);
        /// <summary>
        /// KeyCode is an interface reference while Shift is a plain short; KeyUp has the same
        /// shape.
        /// </summary>
        [DispId(-602), PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void KeyDown([In, MarshalAs(UnmanagedType.Interface)] ReturnInteger KeyCode, [In] short Shift);
        [DispId(-603), PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void KeyPress([In, MarshalAs(UnmanagedType.Interface)] ReturnInteger KeyAscii);
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(-604)]
        void KeyUp([In, MarshalAs(UnmanagedType.Interface)] ReturnInteger KeyCode, [In] short Shift);
        /// <summary>
        /// Scroll uses DispId 7 and has no counterpart on SpinbuttonEvents, which uses DispIds 5
        /// and 6 for its spin events instead.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(7), PreserveSig]
        void Scroll();
        /// <summary>
        /// Enter, Exit, BeforeUpdate and AfterUpdate use large negative DispIds, and
        /// SpinbuttonEvents uses the same four values.
        /// </summary>
        [DispId(-2147384830), PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Enter();
        [DispId(-2147384829), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig]
        void Exit([In, MarshalAs(UnmanagedType.Interface)] ReturnBoolean Cancel);
        [DispId(-2147384831), PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void BeforeUpdate([In, MarshalAs(UnmanagedType.Interface)] ReturnBoolean Cancel);
        [DispId(-2147384832), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig]
        void AfterUpdate();
    }
}
