/*
 * Declares a native collection of diagram objects that offers a count, an IDdsDiagramObjectEnum
 * enumerator and indexed access.
 */
namespace DDSLibrary
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, Guid("9FB66BE9-B25C-11CF-BAA8-00AA00A20430"), InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
    public interface IDdsDiagramObjects
    {
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void GetCount(out int pCount);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Enum([MarshalAs(UnmanagedType.Interface)] out IDdsDiagramObjectEnum ppEnum);
        /// <summary>
        /// Unlike the IUnknown outputs elsewhere, the result is marshaled as the typed interface,
        /// so no cast is needed. A failing HRESULT, for example for a bad index, surfaces as an
        /// exception.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void GetItemByIndex([In] int lIndex, [MarshalAs(UnmanagedType.Interface)] out IDdsDiagramObject pObject);
    }
}
