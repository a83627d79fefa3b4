/*
 * Declares the managed view of a native COM object that sits on a diagram. Through it the object
 * can be attached to or detached from other objects, moved, sized, selected and given flags. Each
 * call goes through the object's vtable in declaration order, and the runtime forwards it to
 * native code with no managed body. Attach points, the semantic cookie and layout hints travel as
 * raw integers or pointers. Other diagram objects are passed as plain IUnknown references.
 */
namespace DDSLibrary
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// The GUID is the interface identifier the runtime requests with QueryInterface when an object
    /// is cast to this type. Because the interface is IUnknown-only, with no IDispatch, its slots
    /// follow declaration order. Inserting, removing or reordering members shifts every later slot,
    /// so calls would reach the wrong native method.
    /// </summary>
    [ComImport, Guid("AB36DE49-2BF4-11CE-AB3C-00AA004404FB"), InterfaceType(ComInterfaceType.InterfaceIsIUnknown), ComConversionLoss]
    public interface IDdsDiagramObject
    {
        /// <summary>
        /// None of these methods sets PreserveSig, so each void method is a native call that
        /// returns an HRESULT. A failure code is thrown as a managed exception, typically
        /// COMException, rather than returned.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void AttachObject([In, MarshalAs(UnmanagedType.IUnknown)] object pIDiagramObject);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void AttachObject2([In, MarshalAs(UnmanagedType.IUnknown)] object pIDiagramObject, [In] int iAttPtIndex);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void DetachObject([In, MarshalAs(UnmanagedType.IUnknown)] object pIDiagramObject);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void EnumAttachedObjects([MarshalAs(UnmanagedType.IUnknown)] out object ppIDiagramObjectEnum);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void PutSemanticCookie([In] int cb, [In] IntPtr pv);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void GetSemanticCookie([In] ref int pcb, [In] ref IntPtr ppv);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void NotifyGeometryChanged();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetInSelection([In] int fSelect);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void BringToFront();
        /// <summary>
        /// DispId values are only metadata on an IUnknown interface. Each read-write property takes
        /// a getter slot and then a setter slot, in declaration order. In a COM interface, bool
        /// marshals by default as a two-byte VARIANT_BOOL.
        /// </summary>
        [DispId(50)]
        bool fNoResize { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [param: In] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        [DispId(51)]
        bool fNoMove { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [param: In] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        [DispId(65)]
        bool fShowSelectionHandles { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [param: In] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        [DispId(66)]
        bool fAllowNudging { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [param: In] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        [DispId(52)]
        bool fNoDefaultAttachPoints { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [param: In] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        /// <summary>
        /// IntPtr takes the pointer size of the process, 4 bytes in 32-bit and 8 in 64-bit, so this
        /// property's native width follows the process bitness.
        /// </summary>
        [DispId(53)]
        IntPtr gddcCookie { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [param: In] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        [DispId(60)]
        bool fAutoDrag { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [param: In] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        [DispId(61)]
        bool fAllowPersistance { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [param: In] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        [DispId(62)]
        bool fSnapToGrid { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [param: In] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        [DispId(63)]
        bool fTabstop { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [param: In] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        [DispId(64)]
        bool fSelectable { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [param: In] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        /// <summary>
        /// This property has a getter only, so it takes a single vtable slot where the read-write
        /// properties above take two.
        /// </summary>
        [DispId(67)]
        bool fAnnotation { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        /// <summary>
        /// Returns a raw pointer and a count. Reading the points needs Marshal or unsafe code, and
        /// this declaration does not describe the element layout.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void get_AttachPointCoords(out IntPtr ppptAttachPointList, out int puiAttPointCount);
        /// <summary>
        /// The caller passes a pointer to its own buffer plus a count. A managed buffer must stay
        /// pinned while the call runs.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void put_AttachPointCoords([In] IntPtr puiAttachPointList, [In] int uiAttPointCount);
        /// <summary>
        /// These put_/get_ pairs are explicit methods, not properties, so their slots appear
        /// exactly as written: put before get for CompositeMaster, get before put for LayoutHints.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void put_CompositeMaster([In, MarshalAs(UnmanagedType.IUnknown)] object pICompositeMasterUnk);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void get_CompositeMaster([MarshalAs(UnmanagedType.IUnknown)] out object ppICompositeMasterUnk);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void get_LayoutHints(out int plFirstHint, out int plSecondHint);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void put_LayoutHints([In] int lFirstHint, [In] int lSecondHint);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetControlTipText([In, MarshalAs(UnmanagedType.BStr)] string ControlTipText);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void GetControlTipText([MarshalAs(UnmanagedType.BStr)] out string pControlTipText);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetHeight([In] int Height);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void GetHeight(out int pHeight);
        /// <summary>
        /// The selection state comes back as a 16-bit short, while SetInSelection takes a 32-bit
        /// int. Each keeps its own width.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void GetInSelection(out short pInSelection);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetLeft([In] int Left);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void GetLeft(out int pLeft);
        /// <summary>
        /// The parent is marshaled as IDispatch, so it can be used late-bound, for example through
        /// dynamic.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void GetParent([MarshalAs(UnmanagedType.IDispatch)] out object pParent);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetTop([In] int Top);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void GetTop(out int pTop);
        /// <summary>
        /// Visible uses a 16-bit short in both directions, not bool, so values pass through without
        /// conversion.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetVisible([In] short Visible);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void GetVisible(out short pVisible);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetWidth([In] int Width);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void GetWidth(out int pWidth);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetFocus();
        /// <summary>
        /// The window handle comes back in a 32-bit int, not an IntPtr.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void GetHwnd(out int pHwnd);
        /// <summary>
        /// Position and size are set in one call, with arguments in the order left, top, width,
        /// height.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Move([In] int Left, [In] int Top, [In] int Width, [In] int Height);
        /// <summary>
        /// The enum is passed to native code as its underlying integer value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ZOrder([In] DdsZOrder zPosition);
        /// <summary>
        /// Takes two diagram objects as IUnknown pointers, the source first.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void MoveAttachment([In, MarshalAs(UnmanagedType.IUnknown)] object pIDiagramObjSrc, [In, MarshalAs(UnmanagedType.IUnknown)] object pIDiagramObjBeforeThis);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ScrollIntoView();
        /// <summary>
        /// This is the last slot. Members added after it leave every existing slot position
        /// unchanged.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetInSelectionInPlace([In] int fSelect);
    }
}
