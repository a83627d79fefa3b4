/*
 * Declares a native shape interface that queries attach points against a given connector, resets
 * attach points and sets or reads a layout flag. Calls go by vtable slot in declaration order.
 */
namespace DDSLibrary
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [InterfaceType(ComInterfaceType.InterfaceIsIUnknown), ComImport, Guid("AB36DE4B-2BF4-11CE-AB3C-00AA004404FB")]
    public interface IDdsDiagramShape
    {
        /// <summary>
        /// rglAttachPtIndex is a ref to one int, so the runtime passes the address of that single
        /// variable together with the maximum count cMaxAttachPtIndex. The native side reports its
        /// own count through pMacAttachPtIndex.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void QueryValidAttachPoints([In] ref int rglAttachPtIndex, [In] int cMaxAttachPtIndex, out int pMacAttachPtIndex, [In, MarshalAs(UnmanagedType.IUnknown)] object pDiagramConnector);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void QueryRelatedAttachPoints([In] ref int ppuiRelatedAPSet, [In] int cMaxAttachPtIndex, out int pMacRelatedAPSet, [In, MarshalAs(UnmanagedType.IUnknown)] object pDiagramConnector, [In] int uiAttPt);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ResetAttachPoints();
        /// <summary>
        /// The flag is set and read through explicit put_/get_ methods. In a COM interface, bool
        /// marshals by default as a VARIANT_BOOL.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void put_fDontAutoLayout([In] bool fDontAutoLayout);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void get_fDontAutoLayout(out bool fDontAutoLayout);
    }
}
