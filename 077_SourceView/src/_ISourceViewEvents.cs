/*
 * Declares the dispatch-only COM event interface that the control uses to report input, caret,
 * scroll, drag, document and text-change events to a sink. The control matches each method by its
 * DispId, not by its place in the list, so the ids must stay stable even if the declaration order
 * changes. For ref parameters, the control reads the value back after the call. This lets a
 * handler change a key code, a caret position or a command, or set a cancel or default flag. The
 * delegate types declared next to it repeat each method's signature for managed handlers.
 */
using System;
using System.Runtime;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace SourceView
{
    /// <summary>
    /// The GUID is the interface's COM identity, so connecting to the control's events depends on
    /// it matching the control's type library exactly.
    /// </summary>
    [Guid("AE211921-30DF-11D1-8F93-EC6D05C10000")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [ComImport]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface _ISourceViewEvents
    {
        /// <summary>
        /// Ids -600 through -607 are the standard OLE stock event ids for click, double click, key
        /// and mouse events. Ids from 1 upward belong to the control's own events.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(-600)]
        void Click();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(-601)]
        void DblClick();

        /// <summary>
        /// KeyCode is in/out, so a handler may replace it. Shift is an int here but a short in the
        /// mouse events.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(-602)]
        void KeyDown([In][Out] ref short KeyCode, [In] int Shift);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(-603)]
        void KeyPress([In][Out] ref short KeyCode);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(-604)]
        void KeyUp([In][Out] ref short KeyCode, [In] int Shift);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(-605)]
        void MouseDown([In] short Buttons, [In] short Shift, [In] int X, [In] int Y);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(-606)]
        void MouseMove([In] short Buttons, [In] short Shift, [In] int X, [In] int Y);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(-607)]
        void MouseUp([In] short Buttons, [In] short Shift, [In] int X, [In] int Y);

        /// <summary>
        /// EnableDefault is passed by reference, so whatever value the handler leaves in it goes
        /// back to the control.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(1)]
        void DoCreateCaret(ref bool EnableDefault);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(2)]
        void KillFocus([In] int Hwnd);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(3)]
        void CaretMove([In][Out] ref int X, [In][Out] ref int Y);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(4)]
        void DoTextNotFound(ref bool EnableDefault);

        /// <summary>
        /// Cancel is in/out, so a handler can set it and the control reads the result after the
        /// call.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(5)]
        void RequestScroll([In] int X, [In] int Y, [In][Out] ref bool Cancel);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(6)]
        void LinesChanged([In] int StartIndex, [In] int EndIndex);

        /// <summary>
        /// Unlike most events, this one returns an int to the control. DragEnterVB, id 13, has the
        /// same shape without the data object.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(7)]
        int DragEnter([MarshalAs(UnmanagedType.IUnknown), In] object DataObject, [In] int KeyState, [In] int X, [In] int Y);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(8)]
        void DragLeave();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(9)]
        void ExecuteCommand([In][Out] ref int Command);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(10)]
        void NumFramesChanged([In] int Total, [In] int You);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(11)]
        void DocModifiedChange([In] bool Modified);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(12)]
        void DocPathChange([In, MarshalAs(UnmanagedType.BStr)] string Path);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(13)]
        int DragEnterVB([In] int KeyState, [In] int X, [In] int Y);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(14)]
        void TextInserted([In] int XStart, [In] int YStart, [In] int XEnd, [In] int YEnd);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(15)]
        void TextDeleted([In] int XStart, [In] int YStart, [In] int XEnd, [In] int YEnd);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(16)]
        void SelectionChanged();
    }
}
