/*
 * Declares the native enumerator returned by IDdsDiagramObjects.Enum. It follows the COM pattern
 * of Next, Skip, Reset and Clone, and adds an attach-point-aware Next and a count. Calls dispatch
 * by vtable slot in declaration order.
 */
namespace DDSLibrary
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, Guid("AB36DE4D-2BF4-11CE-AB3C-00AA004404FB"), InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
    public interface IDdsDiagramObjectEnum
    {
        /// <summary>
        /// prgElements is a single out object, so each call marshals back one interface pointer.
        /// pcElementsFetched reports how many elements were returned.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Next([In] int cElements, [MarshalAs(UnmanagedType.IUnknown)] out object prgElements, out int pcElementsFetched);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Skip([In] int cElements);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Reset();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Clone([MarshalAs(UnmanagedType.IUnknown)] out object ppEnum);
        /// <summary>
        /// Same as Next, but also returns one attach point index through prgiAttPtIdx.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void NextAttPt([In] int cElements, [MarshalAs(UnmanagedType.IUnknown)] out object prgElements, out int prgiAttPtIdx, out int pcElementsFetched);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void GetCount(out int pcElements);
    }
}
