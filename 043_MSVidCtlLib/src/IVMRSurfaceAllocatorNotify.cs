/*
 * Describes the COM callback interface paired with IVMRSurfaceAllocator. AdviseSurfaceAllocator
 * registers an allocator for a user ID. SetDDrawDevice and ChangeDDrawDevice each pass a device
 * together with a monitor handle. RestoreDDrawSurfaces takes no arguments. NotifyEvent forwards an
 * event code with two parameters, and SetBorderColor takes a colour value.
 */
namespace MSVidCtlLib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    [ComImport()]
    [ComConversionLoss()]
    [Guid("AADA05A8-5A4E-4729-AF0B-CEA27AED51E2")]
    [InterfaceType(((short)(1)))]
    public interface IVMRSurfaceAllocatorNotify
    {
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void AdviseSurfaceAllocator(
                            [In()] [ComAliasName("MSVidCtlLib.ULONG_PTR")] uint dwUserID,
                            [In()] [MarshalAs(UnmanagedType.Interface)] IVMRSurfaceAllocator lpIVRMSurfaceAllocator);
        
        /// <summary>
        /// hMonitor is an IntPtr, so it stays pointer-sized in both 32-bit and 64-bit processes.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SetDDrawDevice(
                            [In()] ref uint lpDDrawDevice,
                            [In()] IntPtr hMonitor);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void ChangeDDrawDevice(
                            [In()] ref uint lpDDrawDevice,
                            [In()] IntPtr hMonitor);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void RestoreDDrawSurfaces();
        
        /// <summary>
        /// EventCode and its two parameters are passed straight through to the native side as
        /// values marked In.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void NotifyEvent(
                            [In()] int EventCode,
                            [In()] [ComAliasName("MSVidCtlLib.LONG_PTR")] int Param1,
                            [In()] [ComAliasName("MSVidCtlLib.LONG_PTR")] int Param2);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SetBorderColor(
                            [In()] uint clrBorder);
    }
}
