/*
 * Vtable-only COM enumerator over IWMPPublisher objects, in the usual next, Reset, Skip and Clone
 * shape.
 */
namespace WMPCore
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [Guid("2f249886-6e31-41ac-8964-1b31ab3cab91"), InterfaceType(ComInterfaceType.InterfaceIsIUnknown), ComImport]
    public interface IWMPEnumPublisher
    {
        /// <summary>
        /// Each call returns one publisher through the out parameter and writes the number actually
        /// fetched into pceltFetched, so the caller should read that count rather than assume celt
        /// items came back.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void next([In] uint celt, [MarshalAs(UnmanagedType.Interface)] out IWMPPublisher ppPublisher, ref uint pceltFetched);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Reset();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Skip([In] uint celt);
        /// <summary>
        /// Clone returns a second enumerator through its own out parameter.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Clone([MarshalAs(UnmanagedType.Interface)] out IWMPEnumPublisher ppPublisher);
    }
}
