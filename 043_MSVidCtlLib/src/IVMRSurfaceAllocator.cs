/*
 * Describes a COM surface allocator. AllocateSurface creates surfaces for a user ID,
 * PrepareSurface takes a surface and flags for a user ID, FreeSurface releases by ID, and
 * AdviseNotify hands over an IVMRSurfaceAllocatorNotify. Since that notify interface registers an
 * allocator in turn, the two objects can hold references to each other.
 */
namespace MSVidCtlLib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    [ComImport()]
    [Guid("31CE832E-4484-458B-8CCA-F4D7E3DB0B52")]
    [InterfaceType(((short)(1)))]
    [ComConversionLoss()]
    public interface IVMRSurfaceAllocator
    {
        
        /// <summary>
        /// The buffer count is passed both in and out, so the native side reads the caller's value
        /// and may overwrite it. lplpSurface is a raw pointer through which the native side writes
        /// its result.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void AllocateSurface(
                            [In()] [ComAliasName("MSVidCtlLib.ULONG_PTR")] uint dwUserID,
                            [In()] ref tagVMRALLOCATIONINFO lpAllocInfo,
                            [In()] [Out()] ref uint lpdwActualBuffers,
                            [Out()] IntPtr lplpSurface);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void FreeSurface(
                            [In()] [ComAliasName("MSVidCtlLib.ULONG_PTR")] uint dwID);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void PrepareSurface(
                            [In()] [ComAliasName("MSVidCtlLib.ULONG_PTR")] uint dwUserID,
                            [In()] ref uint lpSurface,
                            [In()] uint dwSurfaceFlags);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void AdviseNotify(
                            [In()] [MarshalAs(UnmanagedType.Interface)] IVMRSurfaceAllocatorNotify lpIVMRSurfAllocNotify);
    }
}
